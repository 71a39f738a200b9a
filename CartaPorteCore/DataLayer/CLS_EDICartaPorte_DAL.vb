Imports LORVAVEX.EVRERA.DataAccess

Namespace DataLayer
    ''' <summary>What the EDI import (CPAT) needs beyond the waybill's own data layer.</summary>
    Public Class CLS_EDICartaPorte_DAL

        ''' <summary>
        ''' Removes the new draft operation (it has no lines) of an import whose complement could
        ''' not be stored (the complement's save rolls back as a whole); an issued one is never touched.
        ''' </summary>
        Public Shared Sub DeleteOperacionImportada(operacionId As Integer)
            SqlHelper.Execute("DELETE FROM eFact_Operacion WHERE Id = @p0 AND IsDraft = 1 AND UUID IS NULL", operacionId)
        End Sub
    End Class
End Namespace

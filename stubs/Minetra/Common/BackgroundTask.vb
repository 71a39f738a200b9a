' Stand-in for the host framework's background task helper (LORVAVEX.EVRERA.BackgroundTask): runs
' a worker thread and brings its reports back to the thread that created the callback (the UI).
Imports System.Threading

Namespace LORVAVEX.EVRERA.BackgroundTask
    ''' <summary>One report of a worker: a step name and whatever values go with it.</summary>
    Public Class CLS_BackgroundResponseInfo
        Public Property StepCustom As String
        Public Property Obj As Object
        Public Property StrValue As String
        Public Property IntValue As Integer
        Public Property TableValue As DataTable
        Public Property MssgGral As String
        Public Property MssgDet As String
    End Class

    Public Class CLS_BackgroundResponse
        Inherits EventArgs

        Public Sub New(response As CLS_BackgroundResponseInfo)
            Me.Response = response
        End Sub

        Public ReadOnly Property Response As CLS_BackgroundResponseInfo
    End Class

    Public Class CLS_BackgroundCallBack
        Private ReadOnly context As SynchronizationContext

        ''' <summary>Raised on the thread that created this object (when it has a message loop).</summary>
        Public Event GralCallBack As EventHandler(Of CLS_BackgroundResponse)

        Public Sub New()
            context = SynchronizationContext.Current
        End Sub

        ''' <summary>The worker started by the last RunMethod.</summary>
        Public Property ThreadToRun As Thread

        Public Sub RunMethod(worker As Thread)
            ThreadToRun = worker
            worker.IsBackground = True
            worker.Start()
        End Sub

        ''' <summary>Raises GralCallBack with the report, on the creating thread when there is one.</summary>
        Public Sub FireEvent(info As CLS_BackgroundResponseInfo)
            Dim args As New CLS_BackgroundResponse(info)
            If context Is Nothing OrElse SynchronizationContext.Current Is context Then
                RaiseEvent GralCallBack(Me, args)
            Else
                ' Send waits until the UI has handled the report, so reports keep their order and
                ' the worker never runs ahead of what the user sees.
                context.Send(Sub(state) RaiseEvent GralCallBack(Me, args), Nothing)
            End If
        End Sub

        ''' <summary>Stops the worker started by RunMethod, if it still runs.</summary>
        Public Sub Abort()
            Dim worker As Thread = ThreadToRun
            If worker IsNot Nothing AndAlso worker.IsAlive Then worker.Abort()
        End Sub
    End Class
End Namespace

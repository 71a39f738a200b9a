' Stand-in for the host framework's database connection editor (LORVAVEX.MINETRA.WinForms.
' CTRL_SQLDatabaseConnectionXtraUserControl) and its window (DatabaseConnectionForm).
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Namespace LORVAVEX.MINETRA.WinForms
    Public Class CTRL_SQLDatabaseConnectionXtraUserControl
        Inherits UserControl

        Public ReadOnly ProgramNameTextEdit As New TextBox With {.ReadOnly = True}
        Public ReadOnly ProgramSectionNameTextEdit As New TextBox With {.ReadOnly = True}
        Public ReadOnly ServerTextEdit As New TextBox()
        Public ReadOnly DatabaseTextEdit As New TextBox()
        Public ReadOnly UserNameTextEdit As New TextBox()
        Public ReadOnly PasswordTextEdit As New TextBox With {.UseSystemPasswordChar = True}
        Private ReadOnly generalGroup As New GroupBox With {.Text = "Programa", .Dock = DockStyle.Top, .Height = 80}
        Private ReadOnly serverGroup As New GroupBox With {.Text = "Servidor", .Dock = DockStyle.Top, .Height = 134}
        Private info As New CLS_DatabaseConnectionInfo()

        ''' <summary>Where the control writes what is wrong with the data (optional).</summary>
        Public Property StatusBar As Control

        Public Sub New()
            Size = New Size(500, 220)
            AddRows(generalGroup, {"Programa", "Sección"}, {ProgramNameTextEdit, ProgramSectionNameTextEdit})
            AddRows(serverGroup, {"Servidor", "Base de datos", "Usuario", "Contraseña"}, {ServerTextEdit, DatabaseTextEdit, UserNameTextEdit, PasswordTextEdit})
            Controls.Add(serverGroup)
            Controls.Add(generalGroup)
        End Sub

        Private Shared Sub AddRows(group As GroupBox, captions As String(), editors As Control())
            Dim grid As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2}
            grid.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 110))
            grid.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            For i As Integer = 0 To captions.Length - 1
                grid.Controls.Add(New Label With {.Text = captions(i), .TextAlign = ContentAlignment.MiddleRight, .Dock = DockStyle.Fill}, 0, i)
                editors(i).Dock = DockStyle.Fill
                grid.Controls.Add(editors(i), 1, i)
                grid.RowStyles.Add(New RowStyle(SizeType.Absolute, 27))
            Next
            group.Controls.Add(grid)
        End Sub

        Private showGeneral As Boolean = True

        Public Property ShowGeneralInfoGroup As Boolean
            Get
                Return showGeneral
            End Get
            Set(value As Boolean)
                showGeneral = value
                generalGroup.Visible = value
            End Set
        End Property

        ''' <summary>The connection being edited; the fields show it and write back into it.</summary>
        Public Property ConnectionInfo As CLS_DatabaseConnectionInfo
            Get
                StoreFields()
                Return info
            End Get
            Set(value As CLS_DatabaseConnectionInfo)
                info = If(value, New CLS_DatabaseConnectionInfo())
                ProgramNameTextEdit.Text = info.ProgramName
                ProgramSectionNameTextEdit.Text = info.ProgramSectionName
                ServerTextEdit.Text = info.Server
                DatabaseTextEdit.Text = info.Database
                UserNameTextEdit.Text = info.UserName
                PasswordTextEdit.Text = info.Password
            End Set
        End Property

        Private Sub StoreFields()
            info.Server = ServerTextEdit.Text.Trim()
            info.Database = DatabaseTextEdit.Text.Trim()
            info.UserName = UserNameTextEdit.Text.Trim()
            info.Password = PasswordTextEdit.Text
        End Sub

        ''' <summary>Server, database and user are given; otherwise says which is missing and focuses it.</summary>
        Public Function DataIsValid() As Boolean
            For Each pair In {Tuple.Create(ServerTextEdit, "el servidor"), Tuple.Create(DatabaseTextEdit, "la base de datos"), Tuple.Create(UserNameTextEdit, "el usuario")}
                If String.IsNullOrWhiteSpace(pair.Item1.Text) Then
                    Dim message As String = String.Format("Debe indicar {0}.", pair.Item2)
                    If StatusBar IsNot Nothing Then StatusBar.Text = message Else MessageBox.Show(message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    pair.Item1.Focus()
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>True when a connection with the fields' values opens.</summary>
        Public Function ValidateDatabaseConnection() As Boolean
            If Not DataIsValid() Then Return False
            Try
                SqlHelper.VerifyDatabaseConnection(ServerTextEdit.Text.Trim(), UserNameTextEdit.Text.Trim(), PasswordTextEdit.Text, DatabaseTextEdit.Text.Trim())
                Return True
            Catch ex As Exception
                If StatusBar IsNot Nothing Then StatusBar.Text = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Stores the connection (under its program and section).</summary>
        Public Sub Save()
            Dim current As CLS_DatabaseConnectionInfo = ConnectionInfo
            If String.IsNullOrEmpty(current.ProgramName) OrElse String.IsNullOrEmpty(current.ProgramSectionName) Then
                Throw New InvalidOperationException("La conexión no indica el programa y la sección a los que pertenece.")
            End If
            Call New CLS_DatabaseConnection().Save(current)
        End Sub
    End Class

    Public Class DatabaseConnectionForm
        Inherits Form

        Private ReadOnly editor As New CTRL_SQLDatabaseConnectionXtraUserControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Text = "Conexión a base de datos"
            Size = New Size(520, 320)
            StartPosition = FormStartPosition.CenterParent
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            Dim closeButton As New Button With {.Text = "Cerrar", .DialogResult = DialogResult.Cancel}
            Dim saveButton As New Button With {.Text = "Guardar"}
            Dim validateButton As New Button With {.Text = "Validar", .Width = 90}
            AddHandler saveButton.Click, Sub() SaveConnection()
            AddHandler validateButton.Click, Sub()
                                                 If editor.ValidateDatabaseConnection() Then
                                                     MessageBox.Show("Conexion validada correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                 Else
                                                     MessageBox.Show("No fue posible realizar la conexión con la base de datos especificada.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                 End If
                                             End Sub
            buttons.Controls.AddRange(New Control() {closeButton, saveButton, validateButton})
            CancelButton = closeButton
            Controls.Add(editor)
            Controls.Add(buttons)
        End Sub

        Public Property ConnectionInfo As CLS_DatabaseConnectionInfo
            Get
                Return editor.ConnectionInfo
            End Get
            Set(value As CLS_DatabaseConnectionInfo)
                editor.ConnectionInfo = value
            End Set
        End Property

        Public Property ShowGeneralInfoGroup As Boolean
            Get
                Return editor.ShowGeneralInfoGroup
            End Get
            Set(value As Boolean)
                editor.ShowGeneralInfoGroup = value
            End Set
        End Property

        Private Sub SaveConnection()
            Try
                If Not editor.DataIsValid() Then Return
                editor.Save()
                MessageBox.Show("Conexión guardada correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(String.Format("Guardar: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class
End Namespace

Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Plays the user for the code under test: while it runs, each message box is recorded and
''' answered, and each other window that opens is handed once to the step registered for its type.
''' Works inside the modal loops that ShowDialog and MessageBox.Show run on the test's thread.
''' </summary>
Public NotInheritable Class UiDriver
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button the message boxes are answered with, by its caption (Yes, OK, No ...).</summary>
    Public Answer As String = "Yes"
    Private ReadOnly steps As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly preexisting As HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 100}

    Public Sub New()
        preexisting = New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Ticker.Start()
    End Sub

    ''' <summary>Runs step once on the next window of type T that opens.</summary>
    Public Sub OnForm(Of T As Form)(stepAction As Action(Of T))
        steps.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) stepAction(CType(f, T))))
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If preexisting.Contains(f) OrElse handled.Contains(f) OrElse Not f.Visible Then Continue For
            If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                handled.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer)
                If button Is Nothing Then button = f.Controls.OfType(Of Button)().First()
                button.PerformClick()
                Continue For
            End If
            Dim stepIndex = steps.FindIndex(Function(s) s.Key.IsInstanceOfType(f))
            If stepIndex < 0 Then Continue For
            handled.Add(f)
            Dim stepAction = steps(stepIndex).Value
            steps.RemoveAt(stepIndex)
            ' Posted, not run inside Tick: Mono raises no Tick while one runs, and the step may open
            ' dialogs of its own that the timer must answer.
            f.BeginInvoke(New Action(Sub() RunStep(stepAction, f)))
        Next
    End Sub

    ''' <summary>
    ''' A step that fails closes its window, so the code under test returns, and the failure is
    ''' raised again when the driver is disposed instead of stopping the message loop.
    ''' </summary>
    Private Sub RunStep(stepAction As Action(Of Form), f As Form)
        Try
            stepAction(f)
        Catch ex As Exception
            If Failure Is Nothing Then Failure = ex
            If Not f.IsDisposed Then f.Close()
        End Try
    End Sub

    Private Failure As Exception

    Public Shared Function AllControls(root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Clicks the shown button with this caption.</summary>
    Public Shared Sub Press(root As Control, caption As String)
        AllControls(root).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text.Replace("&", "").Trim() = caption).PerformClick()
    End Sub

    ''' <summary>Lets the windows process their pending messages for a moment.</summary>
    Public Shared Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
        If Failure IsNot Nothing Then Throw New Exception("A step on a window failed: " & Failure.Message, Failure)
    End Sub
End Class

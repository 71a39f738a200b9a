' Stands in for the DevExpress control suite (DevExpress.XtraWizard): a wizard of pages with a
' header (page title and description) and Back / Next / Finish / Cancel buttons. Next validates
' the page (PageValidating), commits it (PageCommit) and moves on; Finish and Cancel close the form.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraWizard
    Public Enum Direction
        Forward = 0
        Backward = 1
    End Enum

    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs
        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub
        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
        Public Property ErrorIconType As MessageBoxIcon = MessageBoxIcon.Error
    End Class

    Public Delegate Sub WizardPageValidatingEventHandler(sender As Object, e As WizardPageValidatingEventArgs)

    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage : Me.Page = page : Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)

    Public Class CustomizeCommandButtonsEventArgs
        Inherits EventArgs
        Friend Sub New(wizard As WizardControl)
            Page = wizard.SelectedPage
            PrevButton = wizard.PrevButton : NextButton = wizard.NextButton
            FinishButton = wizard.FinishButton : CancelButton = wizard.CancelButton
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property PrevButton As WizardButton
        Public ReadOnly Property NextButton As WizardButton
        Public ReadOnly Property FinishButton As WizardButton
        Public ReadOnly Property CancelButton As WizardButton
    End Class

    Public Delegate Sub CustomizeCommandButtonsEventHandler(sender As Object, e As CustomizeCommandButtonsEventArgs)

    ''' <summary>A button of the wizard's command bar.</summary>
    Public Class WizardButton
        Inherits Button
        Public Sub New(wizard As WizardControl)
            Size = New Size(90, 26)
            wizard.ButtonBar.Controls.Add(Me)
        End Sub
        Public Sub SetText(text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class BaseWizardPage
        Inherits Panel
        Public Event PageValidating As WizardPageValidatingEventHandler
        Public Event PageCommit As EventHandler
        Private _allowBack As Boolean = True, _allowNext As Boolean = True, _allowCancel As Boolean = True

        Public Sub New()
            Dock = DockStyle.Fill
            Visible = False
        End Sub

        <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Public Property AllowBack As Boolean
            Get
                Return _allowBack
            End Get
            Set(value As Boolean)
                _allowBack = value : Wizard?.UpdateButtons()
            End Set
        End Property

        Public Property AllowNext As Boolean
            Get
                Return _allowNext
            End Get
            Set(value As Boolean)
                _allowNext = value : Wizard?.UpdateButtons()
            End Set
        End Property

        Public Property AllowCancel As Boolean
            Get
                Return _allowCancel
            End Get
            Set(value As Boolean)
                _allowCancel = value : Wizard?.UpdateButtons()
            End Set
        End Property

        Friend ReadOnly Property Wizard As WizardControl
            Get
                Return TryCast(Parent?.Parent, WizardControl)
            End Get
        End Property

        Friend Overridable ReadOnly Property Description As String
            Get
                Return ""
            End Get
        End Property

        Friend Function Validate(direction As Direction) As WizardPageValidatingEventArgs
            Dim e As New WizardPageValidatingEventArgs(direction)
            RaiseEvent PageValidating(Me, e)
            Return e
        End Function

        Friend Sub Commit()
            RaiseEvent PageCommit(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String = ""
        Friend Overrides ReadOnly Property Description As String
            Get
                Return DescriptionText
            End Get
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String = ""
        Public Property ProceedText As String = ""
        ''' <summary>
        ''' The welcome text is joined into the header description in this stub, whereas DevExpress
        ''' shows the introduction and proceed text inside the page itself.
        ''' </summary>
        Friend Overrides ReadOnly Property Description As String
            Get
                Return IntroductionText & If(ProceedText <> "", Environment.NewLine & Environment.NewLine & ProceedText, "")
            End Get
        End Property
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String = ""
        Friend Overrides ReadOnly Property Description As String
            Get
                Return FinishText
            End Get
        End Property
    End Class

    Public Class WizardPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseWizardPage)
        Friend Event Changed As EventHandler
        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages : Add(p) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class WizardControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _selected IsNot Nothing Then ShowPage(_selected, Direction.Forward, False)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _selected IsNot Nothing Then ShowPage(_selected, Direction.Forward, False)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            UpdateButtons()
        End Sub

        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event CustomizeCommandButtons As CustomizeCommandButtonsEventHandler

        Private ReadOnly _header As New Panel With {.Dock = DockStyle.Top, .Height = 64, .BackColor = SystemColors.Window}
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 24, .Padding = New Padding(8, 6, 0, 0)}
        Private ReadOnly _description As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(16, 2, 8, 2)}
        Private ReadOnly _body As New Panel With {.Dock = DockStyle.Fill}
        Friend ReadOnly ButtonBar As New Panel With {.Dock = DockStyle.Bottom, .Height = 44}
        Friend ReadOnly PrevButton As WizardButton
        Friend ReadOnly NextButton As WizardButton
        Friend ReadOnly FinishButton As WizardButton
        Friend ReadOnly CancelButton As WizardButton
        Private _selected As BaseWizardPage
        Private _useCancel As Boolean = True

        Public ReadOnly Property Pages As New WizardPageCollection
        Public Property HelpText As String = "&Help"
        Public Property ImageLayout As ImageLayout

        Public Sub New()
            _title.Font = New Font(Font.FontFamily, 10, FontStyle.Bold)
            _header.Controls.Add(_description)
            _header.Controls.Add(_title)
            MyBase.Controls.Add(_body)
            MyBase.Controls.Add(New Label With {.Dock = DockStyle.Top, .Height = 1, .BackColor = SystemColors.ControlDark})
            MyBase.Controls.Add(_header)
            MyBase.Controls.Add(ButtonBar)
            PrevButton = New WizardButton(Me) With {.Text = "< &Back"}
            NextButton = New WizardButton(Me) With {.Text = "&Next >"}
            FinishButton = New WizardButton(Me) With {.Text = "&Finish"}
            CancelButton = New WizardButton(Me) With {.Text = "Cancel"}
            AddHandler PrevButton.Click, Sub() Go(Direction.Backward)
            AddHandler NextButton.Click, Sub() Go(Direction.Forward)
            AddHandler FinishButton.Click, Sub() Finish()
            AddHandler CancelButton.Click, Sub() CloseForm(DialogResult.Cancel)
            AddHandler ButtonBar.Resize, Sub() UpdateButtons()
            AddHandler Pages.Changed, Sub() If _selected Is Nothing AndAlso Pages.Count > 0 Then ShowPage(Pages(0), Direction.Forward, False)
        End Sub

        ''' <summary>Pages the designer adds to Controls go into the page area.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BaseWizardPage Then
                MyBase.Controls.Remove(e.Control)
                _body.Controls.Add(e.Control)
            End If
        End Sub

        Public Property FinishText As String
            Get
                Return FinishButton.Text
            End Get
            Set(value As String)
                FinishButton.Text = value
            End Set
        End Property

        Public Property PreviousText As String
            Get
                Return PrevButton.Text
            End Get
            Set(value As String)
                PrevButton.Text = value
            End Set
        End Property

        Public Property NextText As String
            Get
                Return NextButton.Text
            End Get
            Set(value As String)
                NextButton.Text = value
            End Set
        End Property

        Public Property UseCancelButton As Boolean
            Get
                Return _useCancel
            End Get
            Set(value As Boolean)
                _useCancel = value : UpdateButtons()
            End Set
        End Property

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selected
            End Get
            Set(value As BaseWizardPage)
                If value IsNot Nothing AndAlso value IsNot _selected Then
                    ShowPage(value, If(_selected Is Nothing OrElse Pages.IndexOf(value) > Pages.IndexOf(_selected), Direction.Forward, Direction.Backward), True)
                End If
            End Set
        End Property

        Private Sub ShowPage(page As BaseWizardPage, direction As Direction, raise As Boolean)
            Dim prev = _selected
            _selected = page
            If page.Parent IsNot _body Then _body.Controls.Add(page)
            For Each p In Pages
                p.Visible = p Is page
            Next
            _title.Text = page.Text
            _description.Text = page.Description
            UpdateButtons()
            If raise Then RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, page, direction))
        End Sub

        Private Sub Go(direction As Direction)
            If _selected Is Nothing Then Return
            Dim i = Pages.IndexOf(_selected) + If(direction = Direction.Forward, 1, -1)
            If i < 0 OrElse i >= Pages.Count Then Return
            Dim check = _selected.Validate(direction)
            If Not check.Valid Then
                If check.ErrorText <> "" Then MessageBox.Show(FindForm(), check.ErrorText, FindForm()?.Text, MessageBoxButtons.OK, check.ErrorIconType)
                Return
            End If
            If direction = Direction.Forward Then _selected.Commit()
            ShowPage(Pages(i), direction, True)
        End Sub

        Private Sub Finish()
            Dim check = _selected?.Validate(Direction.Forward)
            If check IsNot Nothing AndAlso Not check.Valid Then
                If check.ErrorText <> "" Then MessageBox.Show(FindForm(), check.ErrorText, FindForm()?.Text, MessageBoxButtons.OK, check.ErrorIconType)
                Return
            End If
            _selected?.Commit()
            CloseForm(DialogResult.OK)
        End Sub

        Private Sub CloseForm(result As DialogResult)
            Dim f = FindForm()
            If f Is Nothing Then Return
            f.DialogResult = result
            f.Close()
        End Sub

        ''' <summary>Shows and enables the buttons for the selected page, right-aligned.</summary>
        Friend Sub UpdateButtons()
            If NextButton Is Nothing Then Return
            Dim i = If(_selected Is Nothing, -1, Pages.IndexOf(_selected))
            Dim last = i = Pages.Count - 1
            PrevButton.Visible = i > 0
            PrevButton.Enabled = _selected IsNot Nothing AndAlso _selected.AllowBack
            NextButton.Visible = Not last
            NextButton.Enabled = _selected IsNot Nothing AndAlso _selected.AllowNext
            FinishButton.Visible = last
            CancelButton.Visible = _useCancel
            CancelButton.Enabled = _selected Is Nothing OrElse _selected.AllowCancel
            If _selected IsNot Nothing Then RaiseEvent CustomizeCommandButtons(Me, New CustomizeCommandButtonsEventArgs(Me))
            Dim x = ClientSize.Width - 10
            For Each b In {CancelButton, FinishButton, NextButton, PrevButton}
                If Not b.Visible Then Continue For
                x -= b.Width
                b.Location = New Point(x, (ButtonBar.Height - b.Height) \ 2)
                x -= 6
            Next
        End Sub
    End Class
End Namespace

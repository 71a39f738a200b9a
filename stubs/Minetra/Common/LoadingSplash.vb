' Stand-in for the host framework's loading overlay (LORVAVEX.EVRERA.Controls.CTRL_LoadingSplash):
' a panel laid over a form or control with a caption, a description and a progress bar.
Imports System.Drawing
Imports System.Windows.Forms

Namespace LORVAVEX.EVRERA.Controls
    Public Class CTRL_LoadingSplash
        Public Enum eLoadingType
            Circular
            Linear
        End Enum

        Private ReadOnly owner As Control
        Private ReadOnly panel As New Panel()
        Private ReadOnly captionLabel As New Label()
        Private ReadOnly descriptionLabel As New Label()
        Private ReadOnly bar As New ProgressBar()

        ''' <param name="textAlignment">Horizontal alignment of the texts (Near, Center or Far).</param>
        Public Sub New(owner As Control, loadingType As eLoadingType, Optional textAlignment As Object = Nothing)
            Me.owner = owner
            Dim align As ContentAlignment = ContentAlignment.MiddleLeft
            Select Case If(textAlignment Is Nothing, "", textAlignment.ToString())
                Case "Center" : align = ContentAlignment.MiddleCenter
                Case "Far" : align = ContentAlignment.MiddleRight
            End Select
            captionLabel.TextAlign = align
            descriptionLabel.TextAlign = align
            captionLabel.Font = New Font(captionLabel.Font, FontStyle.Bold)
            ' Circular stands for a busy indicator: the bar runs until a value is set.
            bar.Style = If(loadingType = eLoadingType.Circular, ProgressBarStyle.Marquee, ProgressBarStyle.Continuous)
            bar.Minimum = 0 : bar.Maximum = 100
            panel.Size = New Size(320, 90)
            panel.BorderStyle = BorderStyle.FixedSingle
            panel.BackColor = SystemColors.Window
            captionLabel.SetBounds(10, 8, 300, 20)
            descriptionLabel.SetBounds(10, 30, 300, 20)
            bar.SetBounds(10, 56, 300, 20)
            panel.Controls.AddRange(New Control() {captionLabel, descriptionLabel, bar})
            panel.Visible = False
        End Sub

        Public Sub Show()
            Show(captionLabel.Text, descriptionLabel.Text)
        End Sub

        Public Sub Show(caption As String, description As String)
            captionLabel.Text = If(caption, "")
            descriptionLabel.Text = If(description, "")
            If panel.Parent Is Nothing Then owner.Controls.Add(panel)
            panel.Left = Math.Max(0, (owner.ClientSize.Width - panel.Width) \ 2)
            panel.Top = Math.Max(0, (owner.ClientSize.Height - panel.Height) \ 2)
            panel.Visible = True
            panel.BringToFront()
            panel.Refresh()
        End Sub

        Public Sub Hide()
            panel.Visible = False
        End Sub

        Public Sub SetDescription(description As String)
            descriptionLabel.Text = If(description, "")
            panel.Refresh()
        End Sub

        Public Sub SetProgressValue(value As Integer)
            If bar.Style = ProgressBarStyle.Marquee Then bar.Style = ProgressBarStyle.Continuous
            bar.Value = Math.Max(0, Math.Min(100, value))
            panel.Refresh()
        End Sub
    End Class
End Namespace

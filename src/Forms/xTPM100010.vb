' Turns clicks on the main ribbon menu into application actions. Most buttons build a
' CLS_MenuOption from a short fixed code and call PerformOption on it. PrefacturaATF instead opens
' its form through CLS_PerformOption.PerformFormNuevaPrefacturaIntegrador with literal arguments.
' Every handler shares the form-wide bEnableEvents flag as a one-action-at-a-time guard. It is
' checked on entry, cleared before the work and set back in Finally, and any exception is shown in
' a message box that starts with the handler's name. The constructor hides three prefactura
' buttons, which must happen after InitializeComponent has created them.
Imports CartaPorte.Classes
Imports LORVAVEX.MINETRA

Imports CartaPorteCore.General.CLS_Enumeradores

Namespace Forms
Public Class xTPM100010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraMainMenuRibbonMDIForm

    ''' <summary>
    ''' The bar items are fields that InitializeComponent creates, so it has to run first. Setting
    ''' their Visibility earlier would hit Nothing and fail.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' BarItemVisibility.Never removes these three items from the ribbon at run time. Their
        ' ItemClick handlers below are still wired through Handles, so showing an item again would
        ' make its handler reachable.
        PrefacturaTMBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrefacturaTABarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrefacturaTFBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Every handler in this form copies this shape: check bEnableEvents, clear it, do the work
    ''' inside Try, report any failure in a message box, and set the flag back to True in Finally.
    ''' CHK is the only code here without the CPA prefix.
    ''' </summary>
    Private Sub CHKBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CHKBarButtonItem.ItemClick
        ' A click that arrives while bEnableEvents is False is dropped, not queued. Because all
        ' handlers share this one flag, no second action can start on this form while one is still
        ' running.
        If Me.bEnableEvents Then
            ' The flag is cleared before any work begins. Any ItemClick raised while PerformOption
            ' is still running then sees False and returns at once.
            Me.bEnableEvents = False
            Try
                ' Each click builds a fresh CLS_MenuOption from the code string, and nothing is
                ' kept between clicks. The code is the only input the option gets from this form.
                Dim pMenuOption As New CLS_MenuOption("CHK")
                pMenuOption.PerformOption()
            Catch exp As Exception
                ' The exception is caught here, so it never leaves the event handler. The handler
                ' name at the start of the text shows which button failed.
                MessageBox.Show($"CHKBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                ' Finally resets the flag even when the constructor or PerformOption throws.
                ' Without this reset, one failure would leave every button on this form ignoring
                ' clicks.
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' From this handler on, the CLS_MenuOption codes run alphabetically (CPAA, CPAB, CPAC and so
    ''' on) in the order the handlers appear. PerformOption receives only the code, never the
    ''' button's name or caption.
    ''' </summary>
    Private Sub DatosEmpresaBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DatosEmpresaBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAA")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"DatosEmpresaBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' bEnableEvents is shared, so a click on Certificados while any other handler is mid-action is
    ''' ignored silently, with no message.
    ''' </summary>
    Private Sub CertificadosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CertificadosBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAB")
                pMenuOption.PerformOption()
            Catch exp As Exception
                ' Only exp.Message is shown. Details held in an inner exception or the stack trace
                ' from PerformOption never reach the user.
                MessageBox.Show($"CertificadosBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A failure in GeneralConfig, like every handler here, ends in a message box with only an OK
    ''' button. This form does not log or rethrow the exception.
    ''' </summary>
    Private Sub GeneralConfigBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GeneralConfigBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAC")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"GeneralConfigBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub SeriesFoliosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SeriesFoliosBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAD")
                ' PerformOption runs right after construction. Nothing inspects a result
                ' afterwards, so from this form's point of view any outcome other than an
                ' exception counts as success.
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"SeriesFoliosBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub ControlFoliosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ControlFoliosBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAE")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ControlFoliosBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                ' Setting True, rather than restoring a saved value, is correct here. The entry
                ' guard only lets execution reach this point when the flag was True at the start.
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' CapturaPrefactura goes through the menu-code path with CPAF. PrefacturaATF further down
    ''' skips CLS_MenuOption and calls CLS_PerformOption directly.
    ''' </summary>
    Private Sub CapturaPrefacturaBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CapturaPrefacturaBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAF")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"CapturaPrefacturaBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' sender and e are unused in this and every other handler. The Handles clause alone ties the
    ''' method to its bar item, so renaming the item in the designer also means changing Handles.
    ''' </summary>
    Private Sub PendientesPorEmitirBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PendientesPorEmitirBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAG")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"PendientesPorEmitirBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Emitidos uses code CPAH, the last code before the run of prefactura handlers. None of those
    ''' take a CLS_MenuOption code.
    ''' </summary>
    Private Sub EmitidosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles EmitidosBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAH")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"EmitidosBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the only handler that calls a CLS_PerformOption method itself instead of going
    ''' through a CLS_MenuOption code.
    ''' </summary>
    Private Sub PrefacturaATFBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrefacturaATFBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                ' All three arguments are literals: the string "5,1", an empty string, and
                ' eTipoTransporte.Autotransporte. Every click therefore passes the same values,
                ' and changing what this button opens means editing them here.
                CLS_PerformOption.PerformFormNuevaPrefacturaIntegrador("5,1", "", eTipoTransporte.Autotransporte)
            Catch exp As Exception
                MessageBox.Show($"PrefacturaATFBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub PrefacturaTMBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrefacturaTMBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Throw New Exception($"En desarrollo...")
            Catch exp As Exception
                MessageBox.Show($"PrefacturaTMBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub PrefacturaTABarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrefacturaTABarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Throw New Exception($"En desarrollo...")
            Catch exp As Exception
                MessageBox.Show($"PrefacturaTABarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub PrefacturaTFBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrefacturaTFBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Throw New Exception($"En desarrollo...")
            Catch exp As Exception
                MessageBox.Show($"PrefacturaTFBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The CLS_MenuOption sequence picks up again with CPAI, the next letter after Emitidos' CPAH.
    ''' </summary>
    Private Sub ControlCatalogosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ControlCatalogosBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAI")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ControlCatalogosBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub AsistenteBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AsistenteBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            ' The CLS_MenuOption constructor also runs inside the Try. An exception thrown while
            ' building the option is therefore reported and cleaned up the same way as one from
            ' PerformOption.
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAJ")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"AsistenteBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub OperadorBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OperadorBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAK")
                pMenuOption.PerformOption()
            Catch exp As Exception
                ' MessageBox.Show is modal and returns before Finally runs. bEnableEvents stays
                ' False until the user presses OK, and ribbon clicks made in the meantime are
                ' dropped.
                MessageBox.Show($"OperadorBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ItemClick is raised on the UI thread, so PerformOption runs synchronously. The ribbon does
    ''' not respond until the call returns.
    ''' </summary>
    Private Sub PropietarioBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PropietarioBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAL")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"PropietarioBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each code string appears in exactly one handler in this form, so no two buttons start the
    ''' same menu option. Reusing a code for a new button would make both buttons do the same thing.
    ''' </summary>
    Private Sub ArrendatarioBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ArrendatarioBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAM")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ArrendatarioBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub NotificadoBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles NotificadoBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAN")
                pMenuOption.PerformOption()
            Catch exp As Exception
                ' When this handler is copied for a new button, the name inside the message must
                ' be changed too. Otherwise errors are reported under the wrong button.
                MessageBox.Show($"NotificadoBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub UbicacionesBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UbicacionesBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAO")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"UbicacionesBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A new button needs its own handler with a Handles clause and a code not yet used here. The
    ''' shared bEnableEvents guard needs no extra setup.
    ''' </summary>
    Private Sub ClienteBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClienteBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAP")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ClienteBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub SucursalBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SucursalBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAQ")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"SucursalBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub ProductoBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProductoBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAR")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ProductoBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The ATF button takes the CLS_MenuOption path with CPAS. The button named PrefacturaATF is a
    ''' separate item that uses CLS_PerformOption directly.
    ''' </summary>
    Private Sub ATFBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ATFBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAS")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ATFBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ControlCapturas continues the guarded pattern unchanged. Only its code, CPAU, and the
    ''' message prefix differ from the handlers around it.
    ''' </summary>
    Private Sub ControlCapturasBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ControlCapturasBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAU")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"ControlCapturasBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub InterfaseBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles InterfaseBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAV")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"InterfaseBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' CPAW is the last code in the sequence this form uses. Like every handler above it, this one
    ''' leaves bEnableEvents True when it finishes, whether PerformOption succeeds or throws.
    ''' </summary>
    Private Sub MercanciasBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MercanciasBarButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim pMenuOption As New CLS_MenuOption("CPAW")
                pMenuOption.PerformOption()
            Catch exp As Exception
                MessageBox.Show($"MercanciasBarButtonItem_ItemClick: {exp.Message}", "Información",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
End Class
End Namespace

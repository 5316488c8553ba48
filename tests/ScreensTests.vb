Imports System.Management
Imports System.Runtime.ExceptionServices
Imports System.Text.RegularExpressions
Imports System.Threading
Imports ActivEtatsFi.My
Imports Microsoft.Win32

' The screens as the program joins them: My.Forms' default instances, opened from the main form.
' Each test runs on a thread of its own, which owns its windows and so gets its own My.Forms.
Public Class ScreensTests

    <Fact>
    Sub EachButtonOpensItsScreenAndAnnulerComesBack()
        OnUiThread(
            Sub()
                Dim forms = MyProject.Forms
                Dim main = forms.FormPrincipal
                main.Show()
                ' Each entry holds the main form's button and two functions that read the screen
                ' and its cancel button only when called. They therefore get the default instance
                ' that the click showed, not one made before it. The transfer screen's cancel
                ' button has a different name.
                Dim screens As (Button, Func(Of Form), Func(Of Button))() = {
                    (main.ButtonActEssai, Function() forms.FormEssai, Function() forms.FormEssai.ButtonAnnuler),
                    (main.ButtonDemandeLicence, Function() forms.FormDemandeLicence, Function() forms.FormDemandeLicence.ButtonAnnuler),
                    (main.ButtonActivation, Function() forms.FormActivation, Function() forms.FormActivation.ButtonAnnuler),
                    (main.ButtonTransfert, Function() forms.FormTransfert, Function() forms.FormTransfert.ButtonTrAnnul)}
                For Each screen In screens
                    screen.Item1.PerformClick()
                    Dim shown As Form = screen.Item2()
                    ' Each click must hide the main form and show the screen. The cancel click
                    ' must show the main form again and leave the screen disposed, which Close
                    ' does for a form shown without ShowDialog.
                    Assert.True(shown.Visible, shown.Name)
                    Assert.False(main.Visible)
                    screen.Item3().PerformClick()
                    Assert.True(main.Visible)
                    Assert.True(shown.IsDisposed, shown.Name)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub LicenceRequestGetsTheRefusalPageNamingWhatWasSent()
        OnUiThread(
            Sub()
                Dim screen = Open(Function(main) main.ButtonDemandeLicence, Function() MyProject.Forms.FormDemandeLicence)
                screen.TextBoxEmail.Text = "client@example.org"
                screen.ButtonEnvoi.PerformClick()
                Assert.True(WaitFor(Function() screen.WebBrowserExcel.DocumentTitle <> ""))
                Dim title As String = screen.WebBrowserExcel.DocumentTitle
                Assert.StartsWith("REFUS ", title)
                ' The refusal title lists the received query in order. So valc must equal the
                ' serial that this test reads through the same WMI query as the screen, while
                ' typepro may be any value without a semicolon.
                Assert.Matches("mail=client@example.org; typepro=[^;]+; valc=" & Regex.Escape(BoardSerial()) & "$", title)
            End Sub)
    End Sub

    <Fact>
    Sub ActivationGetsVidAndValidationSaysTheLicenceIsRefused()
        OnUiThread(
            Sub()
                Dim before = LicenceValues()
                Dim screen = Open(Function(main) main.ButtonActivation, Function() MyProject.Forms.FormActivation)
                screen.TextBoxCode.Text = "CODE-1234"
                screen.ButtonVerification.PerformClick()
                ' An exact title of "VID mail=CODE-1234" means the activation query carried a
                ' single key, mail, holding the typed code.
                Assert.True(WaitFor(Function() screen.Titre = "VID mail=CODE-1234"))
                ' The test puts the bar at 398 and then waits for ButtonValidation to show. It
                ' does not wait for the bar to fill on its own.
                screen.ProgressBarAct.Value = 398
                Assert.True(WaitFor(Function() screen.ButtonValidation.Visible))
                screen.ButtonValidation.PerformClick()
                Assert.Equal("Echec Activation - Licence Invalide ou déjà Activée", screen.LabelInfoAct.Text)
                ' A refused activation must leave all four registry values as they were.
                ' Registry.GetValue gives Nothing for an absent key, so an absent value also
                ' compares equal.
                Assert.Equal(before, LicenceValues())
            End Sub)
    End Sub

    <Fact>
    Sub TrialGetsVidAndValidationSaysTheTrialIsRefused()
        OnUiThread(
            Sub()
                Dim before = LicenceValues()
                Dim screen = Open(Function(main) main.ButtonActEssai, Function() MyProject.Forms.FormEssai)
                screen.TextBoxCode.Text = "essai+test@example.org"
                screen.ButtonVerification.PerformClick()
                ' Titre can be Nothing before the page arrives, so If substitutes "" to keep
                ' StartsWith from throwing. The + must come back unchanged, because a query string
                ' would otherwise read it as a space.
                Assert.True(WaitFor(Function() If(screen.Titre, "").StartsWith("VID mail=essai+test@example.org; typepro=")))
                screen.ProgressBarAct.Value = 398
                Assert.True(WaitFor(Function() screen.ButtonValidation.Visible))
                screen.ButtonValidation.PerformClick()
                Assert.Equal("Echec Activation - Essai déjà Activé", screen.LabelInfoAct.Text)
                Assert.Equal(before, LicenceValues())
            End Sub)
    End Sub

    <Fact>
    Sub TransferGetsNartAndShowsThePageAndQuitter()
        OnUiThread(
            Sub()
                Dim before = LicenceValues()
                Dim screen = Open(Function(main) main.ButtonTransfert, Function() MyProject.Forms.FormTransfert)
                screen.TextBoxLicence.Text = "LIC+42"
                screen.ButtonTransfert.PerformClick()
                ' The transfer query names mail and then valc, with no typepro, so the expected
                ' title is "NART mail=LIC+42; valc=" followed by the serial.
                Assert.True(WaitFor(Function() If(screen.Titre2, "").StartsWith("NART mail=LIC+42; valc=")))
                screen.ProgressBarTransfert.Value = 398
                Assert.True(WaitFor(Function() screen.ButtonTransfertQuitter.Visible))
                ' After NART, the page's browser is expected to be visible and the status label to
                ' be empty.
                Assert.True(screen.WebBrowserTransfert.Visible)
                Assert.Equal("", screen.LabelTransfert.Text)
                Assert.Equal(before, LicenceValues())
            End Sub)
    End Sub

    <Fact>
    Sub AnEmptyFieldShowsTheMessageBoxAndSendsNothing()
        OnUiThread(
            Sub()
                Dim demandeLicence = Open(Function(main) main.ButtonDemandeLicence, Function() MyProject.Forms.FormDemandeLicence)
                Dim activation = Open(Function(main) main.ButtonActivation, Function() MyProject.Forms.FormActivation)
                Dim essai = Open(Function(main) main.ButtonActEssai, Function() MyProject.Forms.FormEssai)
                Dim transfert = Open(Function(main) main.ButtonTransfert, Function() MyProject.Forms.FormTransfert)
                ' Each tuple holds a screen's send button, its browser and its cancel button. All
                ' four screens are opened before the loop without being closed.
                For Each screen In {(demandeLicence.ButtonEnvoi, demandeLicence.WebBrowserExcel, demandeLicence.ButtonAnnuler),
                                    (activation.ButtonVerification, activation.WebBrowserActiv, activation.ButtonAnnuler),
                                    (essai.ButtonVerification, essai.WebBrowserActiv, essai.ButtonAnnuler),
                                    (transfert.ButtonTransfert, transfert.WebBrowserTransfert, transfert.ButtonTrAnnul)}
                    ' With the field empty, the click must show a message box. The name of the
                    ' failing screen is passed to the assertion.
                    Assert.True(ClickClosingMessageBox(screen.Item1), screen.Item1.FindForm().Name)
                    ' Both buttons must stay visible. In FormDemandeLicence, for example, the
                    ' empty-field branch exits before hiding ButtonEnvoi or ButtonAnnuler.
                    Assert.True(screen.Item1.Visible)
                    Assert.True(screen.Item3.Visible, screen.Item1.FindForm().Name)
                    ' Uninitialized means no navigation was ever started, so nothing was sent.
                    Assert.Equal(WebBrowserReadyState.Uninitialized, screen.Item2.ReadyState)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub AServerThatDoesNotAnswerEndsOnImpossible()
        Dim server As String = Environment.GetEnvironmentVariable("STUB_SERVER_URL")
        Environment.SetEnvironmentVariable("STUB_SERVER_URL", "http://127.0.0.1:9")
        Try
            OnUiThread(
                Sub()
                    Dim activation = Open(Function(main) main.ButtonActivation, Function() MyProject.Forms.FormActivation)
                    activation.TextBoxCode.Text = "CODE-1234"
                    activation.ButtonVerification.PerformClick()
                    EndsOn(activation.WebBrowserActiv, activation.ProgressBarAct, activation.LabelInfoAct, "Impossible de procéder à l'activation pour le moment !")
                    Dim essai = Open(Function(main) main.ButtonActEssai, Function() MyProject.Forms.FormEssai)
                    essai.TextBoxCode.Text = "essai@example.org"
                    essai.ButtonVerification.PerformClick()
                    EndsOn(essai.WebBrowserActiv, essai.ProgressBarAct, essai.LabelInfoAct, "Impossible de procéder à l'activation pour le moment !")
                    Dim transfert = Open(Function(main) main.ButtonTransfert, Function() MyProject.Forms.FormTransfert)
                    transfert.TextBoxLicence.Text = "LIC-42"
                    transfert.ButtonTransfert.PerformClick()
                    EndsOn(transfert.WebBrowserTransfert, transfert.ProgressBarTransfert, transfert.LabelTransfert, "Impossible de demander le transfert pour le moment !")
                End Sub)
        Finally
            ' The previous value is restored even when it was Nothing, which removes the variable,
            ' so later tests reach the usual server.
            Environment.SetEnvironmentVariable("STUB_SERVER_URL", server)
        End Try
    End Sub

    ' Waits for the page load to end, brings the bar near its end and waits for the message.
    Private Shared Sub EndsOn(browser As WebBrowser, bar As ProgressBar, label As Label, message As String)
        Assert.True(WaitFor(Function() browser.ReadyState = WebBrowserReadyState.Complete))
        Assert.Equal("", browser.DocumentTitle)
        bar.Value = 398
        Assert.True(WaitFor(Function() label.Text = message))
    End Sub

    ' Clicks, closing the message box that the click shows; answers whether one was shown.
    Private Shared Function ClickClosingMessageBox(button As Button) As Boolean
        Dim shown As Boolean = False
        ' A Windows Forms timer ticks on this thread's message loop. That loop keeps running
        ' inside the modal message box, so the tick closes the box while PerformClick is still
        ' under way. Using then stops the timer.
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    ' Any open form whose type comes from the Windows Forms assembly itself is
                    ' taken as the message box, so the program's own screens stay open. ToList
                    ' copies the list first because Close changes OpenForms.
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Assembly Is GetType(Form).Assembly).ToList()
                        shown = True
                        box.Close()
                    Next
                End Sub
            closer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    ' Clicks the main form's button and answers the screen it opened.
    Private Shared Function Open(Of TScreen As Form)(button As Func(Of FormPrincipal, Button), screen As Func(Of TScreen)) As TScreen
        Dim main = MyProject.Forms.FormPrincipal
        ' Opening a screen hides the main form, as the first test checks. It is shown again so
        ' that each call starts from a visible main form.
        main.Show()
        button(main).PerformClick()
        Return screen()
    End Function

    ' Pumps the thread's messages until the condition holds or 20 seconds have passed.
    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(20)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Private Shared Function LicenceValues() As Object()
        Return {Registry.GetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFiles", "PeFiles", Nothing),
                Registry.GetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFolder", "PePlugin", Nothing),
                Registry.GetValue("HKEY_CURRENT_USER\Software\PeEVersion\System\PeEFolder", "PeEPlugin", Nothing),
                Registry.GetValue("HKEY_CURRENT_USER\Software\PeEVersion\System\PeEFiles", "PeEFiles", Nothing)}
    End Function

    Private Shared Function BoardSerial() As String
        ' This returns the first board's serial, while the screen keeps the last one. The two
        ' agree when there is a single board, and "" is returned when there is none.
        For Each board As ManagementBaseObject In New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard").Get()
            Return CStr(board("SerialNumber"))
        Next
        Return ""
    End Function

    Private Shared Sub OnUiThread(steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        ' Each test gets a fresh thread, so the My.Forms default instances created on it belong to
        ' that test alone.
        Dim ui As New Thread(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    ' The failure is captured so that it can be rethrown on the test runner's
                    ' thread with its original stack trace.
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    ' Forms left open are disposed before the thread ends. ToList copies the list
                    ' because Dispose removes forms from OpenForms.
                    For Each leftOver In Application.OpenForms.Cast(Of Form)().ToList()
                        leftOver.Dispose()
                    Next
                End Try
            End Sub)
        ' The WebBrowser control needs a single-threaded apartment, so the apartment is set before
        ' Start.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        failure?.Throw()
    End Sub
End Class

''' <summary>
''' Runs a licence activation. On load the form checks for a network connection. The verification
''' button then sends the typed email, escaped as a query parameter, to a web page loaded in the
''' embedded browser, while a timer advances a progress bar. When the page finishes loading, its
''' title is stored and its first three characters become the status code. At a bar value of 400 the
''' timer shows the validation button for "VID" or "NON", or a failure message otherwise. Validation
''' then reports failure or writes two values under the current-user registry key.
''' </summary>
Public Class FormActivation
    ''' <summary>
    ''' Holds the status code cut from the page title. It stays Nothing until a page loads, so
    ''' neither the timer nor validation matches before then.
    ''' </summary>
    Dim Verif As String
    Private Jeton As String
    Private Mouchard As String

    Public Property Titre As String

    Public Sub FormActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonQuitter.Hide()
        LabelInfo1.Hide()
        ProgressBarAct.Hide()
        ButtonValidation.Hide()
        WebBrowserActiv.Hide()
        'verification internet
        If My.Computer.Network.IsAvailable = False Then
            ButtonQuitter.Show()
            ButtonVerification.Hide()
            ButtonAnnuler.Hide()
            ProgressBarAct.Hide()
            ButtonValidation.Hide()
            LabelInfo2.Text = "Votre ordinateur n'est pas connecté à internet. Essayez ultérieurement."
            Exit Sub
        End If
        ButtonVerification.Show()
        LabelInfo2.Text = ""
    End Sub


    Private Sub ButtonQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuitter.Click
        FormPrincipal.Show()
        Me.Close()
    End Sub
    Private Sub ButtonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnuler.Click
        FormPrincipal.Show()
        Me.Close()

    End Sub

    Public Sub ButtonVerification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVerification.Click

        ' Either an empty field or a lost connection stops here, before any control changes or
        ' request starts.
        If TextBoxCode.Text = "" Or My.Computer.Network.IsAvailable = False Then
            MsgBox("Veuillez remplir le champ email" & vbCr _
                   & "Ou connexion internet absente" & vbCr _
                   & "if network in't available, please try later")
            Exit Sub
        End If
        Try
            ButtonVerification.Hide()
            ButtonQuitter.Show()
            LabelInfo1.Show()
            ButtonAnnuler.Hide()
            ProgressBarAct.Show()
            TimerAct.Start()
            ' EscapeDataString percent-encodes the email, so "@" becomes "%40" and "&" becomes
            ' "%26", and neither can split the query string.
            Dim Param As String = "?mail=" & Uri.EscapeDataString(TextBoxCode.Text)
            Dim url As New Uri("https://allazo.example/paie_excel/activation_licence_paieexcel.php" & Param)
            WebBrowserActiv.Url = url

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Public Sub ButtonValidation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonValidation.Click

        If Verif = "VID" Then
            LabelInfoAct.Text = "Echec Activation - Licence Invalide ou déjà Activée"
            Exit Sub
        End If
        If Verif = "NON" Then
            Jeton = "OUI"
            ' Mid is 1-based. This skips the three-character status code and takes up to 20
            ' characters from position 4; a shorter title just yields fewer.
            Mouchard = Mid(Titre, 4, 20)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFiles", "PeFiles", Jeton)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFolder", "PePlugin", Mouchard)
            LabelInfoAct.Text = "Activation Validée - Licence fonctionnelle !"
        End If

    End Sub

    Private Sub TimerAct_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerAct.Tick
        ' The bar gains one per tick, so 400 is reached after 400 ticks, provided the bar's
        ' Maximum allows that value.
        ProgressBarAct.Increment(1)
        If ProgressBarAct.Value = 400 And (Verif = "VID" Or Verif = "NON") Then
            ProgressBarAct.Hide()
            ButtonValidation.Show()
            WebBrowserActiv.Show()
            Exit Sub
        End If
        If ProgressBarAct.Value = 400 And (Verif <> "VID" Or Verif <> "NON") Then
            ProgressBarAct.Hide()
            LabelInfoAct.Text = "Impossible de procéder à l'activation pour le moment !"
        End If
    End Sub

    Public Sub WebBrowserActiv_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowserActiv.DocumentCompleted
        Titre = WebBrowserActiv.DocumentTitle
        ' A title shorter than three characters gives a shorter code, which matches neither "VID"
        ' nor "NON".
        Verif = Mid(Titre, 1, 3)
        Exit Sub
    End Sub

End Class

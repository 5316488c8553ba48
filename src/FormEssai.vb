Imports System.Management



Public Class FormEssai
    ''' <summary>
    ''' Backing field for Titre, filled from the title of the page loaded in WebBrowserActiv.
    ''' </summary>
    Private _Titre As String
    ''' <summary>
    ''' Holds the first three characters of that page title, and both the timer and the validation
    ''' button branch on it. It stays Nothing until DocumentCompleted has fired.
    ''' </summary>
    Private Verif As String
    Private Jeton As String
    Private Mouchard As String


    ''' <summary>
    ''' Hides the progress and validation controls. Without a network, only the quit button and a
    ''' message are left; otherwise the verification button is offered.
    ''' </summary>
    Public Sub FormEssai_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ButtonQuitter.Hide()
        LabelInfo1.Hide()
        ProgressBarAct.Hide()
        ButtonValidation.Hide()
        WebBrowserActiv.Hide()

        If (My.Computer.Network.IsAvailable = False) Then

            ButtonQuitter.Show()
            ButtonVerification.Hide()
            ButtonAnnuler.Hide()
            ProgressBarAct.Hide()
            ButtonValidation.Hide()
            LabelInfo2.Text = "Votre ordinateur n'est pas connecté à internet. Essayez ultérieurement."
            Exit Sub
        Else

            ButtonVerification.Show()
            LabelInfo2.Text = ""
        End If

    End Sub

    Private Sub ButtonQuitter_Click(sender As Object, e As EventArgs) Handles ButtonQuitter.Click

        FormPrincipal.Show()
        Me.Close()

    End Sub

    Private Sub ButtonAnnuler_Click(sender As Object, e As EventArgs) Handles ButtonAnnuler.Click

        FormPrincipal.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the check only when the email box is filled and the network is up. It swaps the
    ''' buttons, starts the timer and points the hidden browser at a query built from the email, a
    ''' fixed product label and the motherboard serial. The answer comes later through
    ''' DocumentCompleted, not from this method.
    ''' </summary>
    Public Sub ButtonVerification_Click(sender As Object, e As EventArgs) Handles ButtonVerification.Click
        If (TextBoxCode.Text = "") Or (My.Computer.Network.IsAvailable = False) Then

            MsgBox("Veuillez remplir le champ email" & vbCr & "Ou connexion internet absente" & vbCr & "if network in't available, please try later")
            Exit Sub
        Else


            Try
                ButtonVerification.Hide()
                ButtonQuitter.Show()

                LabelInfo1.Show()
                ButtonAnnuler.Hide()
                ProgressBarAct.Show()
                TimerAct.Start()


                Dim valC As String = GetMotherboardSerialNumber()
                Dim typepro As String = "Paie Excel ESSAI"
                Dim Param As String = "?mail=" & Uri.EscapeDataString(TextBoxCode.Text) & "&typepro=" & typepro & "&valc=" & valC
                Dim url As New Uri("https://activation.example/paie_excel/activation_essai_paieexcel.php" & Param)

                WebBrowserActiv.Url = url


            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' "NON" writes a zero flag and today's date under current-user registry keys and reports
    ''' success. "VID" and "VIB" report that the trial was already used. Any other value leaves the
    ''' label as it was.
    ''' </summary>
    Public Sub ButtonValidation_Click(sender As Object, e As EventArgs) Handles ButtonValidation.Click

        If Verif = "VID" Then

            LabelInfoAct.Text = "Echec Activation - Essai déjà Activé"
            Exit Sub
        ElseIf Verif = "NON" Then

            Dim ChaineVal As String
            Dim DateEtat As Date = Date.Now.Date
            ChaineVal = CStr(0)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeEVersion\System\PeEFolder", "PeEPlugin", ChaineVal)
            ' DateEtat comes from Date.Now.Date, so it carries today's date with its time part
            ' cleared.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeEVersion\System\PeEFiles", "PeEFiles", DateEtat)
            LabelInfoAct.Text = "Activation Validée - Essai fonctionnel !"
            Exit Sub
        ElseIf Verif = "VIB" Then

            LabelInfoAct.Text = "Echec Activation - Essai déjà Activé"
        End If


    End Sub

    ''' <summary>
    ''' Each tick adds 1 to the progress bar, and nothing is decided until the bar reads 400. The
    ''' page therefore has 400 timer intervals to answer before Verif is judged.
    ''' </summary>
    Private Sub TimerAct_Tick(sender As Object, e As EventArgs) Handles TimerAct.Tick

        ProgressBarAct.Increment(1)

        ' For a "VID" or "NON" answer, the validation button and the page are revealed. Any other
        ' answer gets the "impossible" message.
        If ProgressBarAct.Value = 400 And (Verif = "VID" Or Verif = "NON") Then
            ProgressBarAct.Hide()
            ButtonValidation.Show()
            WebBrowserActiv.Show()
            Exit Sub
        ElseIf ProgressBarAct.Value = 400 And (Verif <> "VID" Or Verif <> "NON") Then
            ProgressBarAct.Hide()
            LabelInfoAct.Text = "Impossible de procéder à l'activation pour le moment !"
        End If


    End Sub

    Public Sub WebBrowserActiv_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserActiv.DocumentCompleted


        Titre = WebBrowserActiv.DocumentTitle
        ' Mid returns whatever exists up to three characters, so the title "NON-ok" gives "NON".
        Verif = Mid(Titre, 1, 3)

    End Sub

    Public Property Titre() As String
        Get
            Return _Titre
        End Get
        Set(value As String)
            _Titre = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the serial through WMI's Win32_BaseBoard. When several rows come back, the last one
    ''' wins. On any error it shows a message and returns an empty string.
    ''' </summary>
    Private Function GetMotherboardSerialNumber() As String
        Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
        Dim motherboardSerialNumber As String = ""

        Try
            For Each obj As ManagementBaseObject In searcher.Get()
                motherboardSerialNumber = obj("SerialNumber").ToString()
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur inconnue")
        End Try

        Return motherboardSerialNumber
    End Function
End Class

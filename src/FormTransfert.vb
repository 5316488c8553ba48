Imports System.Management

Public Class FormTransfert
    ''' <summary>
    ''' Titre2 holds the title of the last page loaded in the browser, and Verif2 holds its first
    ''' four characters, which the timer uses as the result code.
    ''' </summary>
    Public Property Titre2 As String
    Dim Verif2 As String
    ''' <summary>
    ''' Everything starts hidden, and then either the transfer button or the quit button is shown,
    ''' depending on network availability.
    ''' </summary>
    Public Sub FormTransfert_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ButtonTransfertQuitter.Hide()
        ProgressBarTransfert.Hide()
        WebBrowserTransfert.Hide()
        ButtonTransfert.Hide()

        If My.Computer.Network.IsAvailable = True Then
            ButtonTransfert.Show()

            LabelTransfert.Text = ""
        Else
            ButtonTransfertQuitter.Show()
            ButtonTrAnnul.Hide()
            ProgressBarTransfert.Hide()
            LabelTransfert.Text = "Votre ordinateur n'est pas connecté à internet. Essayez ultérieurement."
        End If
    End Sub

    Private Sub ButtonTransfertQuitter_Click(sender As Object, e As EventArgs) Handles ButtonTransfertQuitter.Click
        FormPrincipal.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick advances the bar by one, and the outcome is decided only on the tick where the
    ''' value equals 400. A page title that arrives before then just waits in Verif2.
    ''' </summary>
    Public Sub TimerTransfert_Tick(sender As Object, e As EventArgs) Handles TimerTransfert.Tick

        ProgressBarTransfert.Increment(1)

        ' A "TRAN" result hides the bar, shows the returned page and writes two values under the
        ' current user's registry key.
        If ProgressBarTransfert.Value = 400 And Verif2 = "TRAN" Then
            ProgressBarTransfert.Hide()
            ButtonTransfertQuitter.Show()
            ButtonTrAnnul.Hide()
            WebBrowserTransfert.Show()

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFiles", "PeFiles", "YYY")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PeVersion\System\PeFolder", "PePlugin", "CCC")

            LabelTransfert.Text = ""

        ElseIf ProgressBarTransfert.Value = 400 And Verif2 = "NART" Then
            ButtonTransfertQuitter.Show()
            WebBrowserTransfert.Show()
            ProgressBarTransfert.Hide()
            ButtonTrAnnul.Hide()

        ElseIf ProgressBarTransfert.Value = 400 And Verif2 <> "TRAN" And Verif2 <> "NART" Then
            ProgressBarTransfert.Hide()
            ButtonTransfertQuitter.Show()
            ButtonTrAnnul.Hide()
            LabelTransfert.Text = "Impossible de demander le transfert pour le moment !"
        End If

    End Sub

    Public Sub WebBrowserTransfert_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserTransfert.DocumentCompleted
        Titre2 = WebBrowserTransfert.DocumentTitle
        ' Mid is 1-based, so this takes characters 1 to 4 of the title, or fewer if the title is
        ' shorter.
        Verif2 = Mid(Titre2, 1, 4)
    End Sub

    Public Sub ButtonTransfert_Click(sender As Object, e As EventArgs) Handles ButtonTransfert.Click

        ' Or evaluates both checks, and either an empty field or a lost connection stops the
        ' request before anything is shown.
        If TextBoxLicence.Text = "" Or My.Computer.Network.IsAvailable = False Then

            MsgBox("Veuillez remplir le champ email" & vbCr & "Ou connexion internet absente" & vbCr & "if network in't available, please try later")

        Else
            Try

                ProgressBarTransfert.Show()
                ButtonTransfert.Hide()
                ButtonTrAnnul.Hide()
                ' The timer starts before navigation, so the 400-tick countdown runs whether or
                ' not the page has loaded by then.
                TimerTransfert.Start()
                Dim valC = GetMotherboardSerialNumber()

                Dim Param As String

                ' Only the email is escaped; the board serial is appended as returned.
                Param = "?mail=" & Uri.EscapeDataString(TextBoxLicence.Text) & "&valc=" & valC
                Dim url As New Uri("https://allazo.com/paie_excel/transfert_licence_paieexcel.php" & Param)
                WebBrowserTransfert.Url = url

            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

        End If

    End Sub


    Private Sub ButtonTrAnnul_Click(sender As Object, e As EventArgs) Handles ButtonTrAnnul.Click
        FormPrincipal.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the serial of the last board the WMI query returns. It returns an empty string when
    ''' there are no rows, or when the query throws, after showing a message.
    ''' </summary>
    Private Function GetMotherboardSerialNumber() As String
        Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
        Dim serialNumber As String = ""

        Try
            For Each obj As ManagementObject In searcher.Get()
                serialNumber = obj("SerialNumber").ToString
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur inconnue")
        End Try

        Return serialNumber
    End Function


End Class

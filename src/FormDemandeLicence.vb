' Requests a licence by loading a web page in the embedded browser, passing the user's email and
' the motherboard serial (read through WMI) in the query string. On load, the form checks the
' network and shows either the send button or a message. The send click repeats that check, swaps
' the buttons and builds the URL. Quit and cancel both return to the main form.
Imports System.Management

Public Class FormDemandeLicence

    Private Sub ButtonEnvoi_Click(sender As Object, e As EventArgs) Handles ButtonEnvoi.Click
        ' Or evaluates both sides, and either an empty email or no network stops here before any
        ' button changes.
        If TextBoxEmail.Text = "" Or My.Computer.Network.IsAvailable = False Then

            MsgBox("Veuillez remplir le champ email" + vbCr + "Ou connexion internet absente" + vbCr + "if network in't available, please try later")
            Exit Sub

        Else

            Try
                ButtonEnvoi.Hide()
                ButtonQuitter.Show()
                LabelInfos.Show()
                ButtonAnnuler.Hide()


                Dim valC As String = GetMotherboardSerialNumber()
                Dim typepro As String = "Paie Excel"

                ' Only the email is escaped. The serial is appended as returned, and is empty if
                ' WMI found nothing or failed.
                Dim Param As String = "?mail=" + Uri.EscapeDataString(TextBoxEmail.Text) + "&typepro=" + typepro + "&valc=" + valC
                Dim url As New Uri("https://editions-verdane.example/paie_excel/demande_licence_paieexcel.php" + Param)
                ' Setting Url starts navigation, and the page load is what sends the request.
                WebBrowserExcel.Url = url

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    Private Sub FormDemandeLicence_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ButtonQuitter.Hide()
        LabelInfos.Hide()

        If My.Computer.Network.IsAvailable = False Then
            ButtonQuitter.Show()
            ButtonEnvoi.Hide()
            ButtonAnnuler.Hide()
            LabelInfos2.Text = "Votre ordinateur n'est pas connecté à internet. Essayez ultérieurement."

        Else
            ButtonEnvoi.Show()
            LabelInfos2.Text = ""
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


    Private Function GetMotherboardSerialNumber() As String
        Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
        Dim serialNumber As String = ""

        Try
            ' With several baseboard entries, the last serial read is kept.
            For Each wmi As ManagementObject In searcher.Get()
                serialNumber = wmi("SerialNumber").ToString()

            Next
        Catch ex As Exception
            ' After this message, the empty string is returned.
            MessageBox.Show("Erreur inconnue")

        End Try

        Return serialNumber
    End Function
End Class

''' <summary>
''' Main menu: every button except exit shows another form through its My.Forms default instance and
''' hides this one, so the menu stays loaded in the background.
''' </summary>
Public Class FormPrincipal
    ''' <summary>
    ''' End stops the whole process at once, closing every open form without raising their closing
    ''' events.
    ''' </summary>
    Private Sub ButtonExit_Click(sender As Object, e As EventArgs) Handles ButtonExit.Click
        End
    End Sub

    Private Sub ButtonDemandeLicence_Click(sender As Object, e As EventArgs) Handles ButtonDemandeLicence.Click
        My.Forms.FormDemandeLicence.Show()
        Hide()
    End Sub

    Private Sub ButtonActivation_Click(sender As Object, e As EventArgs) Handles ButtonActivation.Click
        My.Forms.FormActivation.Show()
        Hide()
    End Sub

    Private Sub ButtonTransfert_Click(sender As Object, e As EventArgs) Handles ButtonTransfert.Click
        My.Forms.FormTransfert.Show()
        Hide()
    End Sub

    Private Sub ButtonActEssai_Click(sender As Object, e As EventArgs) Handles ButtonActEssai.Click
        My.Forms.FormEssai.Show()
        Hide()
    End Sub
End Class

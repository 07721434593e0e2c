''' <summary>
''' Converts data sizes between neighbouring binary units using a factor of 1024, with each pair of
''' text boxes handling one step: bytes and KB, KB and MB, MB and GB, and GB and TB. Forward buttons
''' divide the left box's value into the right box, and reverse buttons multiply the right box's
''' value back into the left. The pairs share no state, and reset empties all eight boxes.
''' </summary>
Public Class Form12

    Private Sub ToKB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToKB.Click
        ' The box text is converted implicitly to a number before dividing, so "2048" shows as 2
        ' and "1536" as 1.5; an empty or non-numeric box makes that conversion throw.
        TKB.Text = FBYTE.Text / 1024
    End Sub

    Private Sub RToBYTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToBYTE.Click
        FBYTE.Text = TKB.Text * 1024
    End Sub

    Private Sub ToMB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToMB.Click
        TMB.Text = FKB.Text / 1024
    End Sub

    Private Sub RToKB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToKB.Click
        FKB.Text = TMB.Text * 1024
    End Sub

    Private Sub ToGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToGB.Click
        TGB.Text = FMB.Text / 1024
    End Sub

    Private Sub RToMB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToMB.Click
        FMB.Text = TGB.Text * 1024
    End Sub

    Private Sub ToTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToTB.Click
        TTB.Text = FGB.Text / 1024
    End Sub

    Private Sub RToGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToGB.Click
        FGB.Text = TTB.Text * 1024
    End Sub

    Private Sub reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reset.Click
        FBYTE.Text = ""
        FKB.Text = ""
        FMB.Text = ""
        FGB.Text = ""
        TKB.Text = ""
        TMB.Text = ""
        TGB.Text = ""
        TTB.Text = ""
    End Sub
End Class

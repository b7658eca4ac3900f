''' <summary>
''' Main menu form whose buttons each pass a different form to ZobrazChildForm, except the exit
''' button, which stops the application.
''' </summary>
Public Class frmHlavniMenu
    ''' <summary>
    ''' End stops the whole process at once, so FormClosing handlers of open forms do not run.
    ''' </summary>
    Private Sub btnKonec_Click(sender As Object, e As EventArgs) Handles btnKonec.Click
        End
    End Sub

    Private Sub btnMaterial_Click(sender As Object, e As EventArgs) Handles btnMaterial.Click
        ZobrazChildForm(frmMaterial)
    End Sub

    Private Sub btnPalety_Click(sender As Object, e As EventArgs) Handles btnPalety.Click
        ZobrazChildForm(frmPalety)
    End Sub

    Private Sub btnPrehMat_Click(sender As Object, e As EventArgs) Handles btnPrehMat.Click
        ZobrazChildForm(frmPrehMat)
    End Sub

    Private Sub btnPrehPal_Click(sender As Object, e As EventArgs) Handles btnPrehPal.Click
        ZobrazChildForm(frmPrehPal)
    End Sub
End Class

''' <summary>
''' Hlavní okno aplikace: MDI kontejner, ve kterém se zobrazují všechny formuláře.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = APP_NAME
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        MyFrmHlavni = Me
        ZobrazChildForm(frmHlavniMenu)
    End Sub
End Class

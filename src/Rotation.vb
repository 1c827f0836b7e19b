Public Class Rotation

    Private Sub Rotation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(6, Langue)
        GroupBox1.Text = TabTexte(5, Langue)
        Label1.Text = TabTexte(15, Langue)
        Label2.Text = TabTexte(16, Langue)
        Label3.Text = TabTexte(17, Langue)
        Label4.Text = TabTexte(84, Langue)
        Button1.Text = TabTexte(80, Langue)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Sph = Val(TextBox1.Text)
        Cyl = Val(TextBox2.Text)
        Axe = Val(TextBox3.Text)
        ' LARS: a turn to the left is added, one to the right subtracted; the axis is then
        ' brought back into 1 to 180.
        Dim AxeCommande As Single = (Axe + Val(TextBox4.Text)) Mod 180
        If AxeCommande <= 0 Then AxeCommande += 180
        Label5.Text = Sph.ToString("+#0.00;-#0.00;0.00") & "      " & Cyl.ToString("0.00") & "      " &
            AxeCommande.ToString("0°")
    End Sub

End Class

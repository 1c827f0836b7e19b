Public Class Regles

    Private Sub Regles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(79, Langue)
        Label1.Text = TabTexte(88, Langue)
        Label2.Text = TabTexte(89, Langue)
        Label3.Text = TabTexte(90, Langue)
        Button1.Text = TabTexte(91, Langue)
        ' Written with a period whatever the culture, as Val reads it.
        TextBox1.Text = TabRegles(0).ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox2.Text = TabRegles(1).ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox3.Text = TabRegles(2).ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TabRegles(0) = Val(TextBox1.Text)
        TabRegles(1) = Val(TextBox2.Text)
        TabRegles(2) = Val(TextBox3.Text)
        ' Three lines, in the order ChoixMenu reads them back at the next start.
        System.IO.File.WriteAllLines(FichierRegles, Array.ConvertAll(TabRegles,
            Function(Regle) Regle.ToString(Globalization.CultureInfo.InvariantCulture)))
    End Sub

End Class

''' <summary>
''' Combines a worn correction with an over-refraction: both are read into the shared fields,
''' LentilleTest's crossed-cylinder sum does the work, and the resultant sphere and cylinder are
''' shown rounded to ValArrondi beside the resultant axis.
''' </summary>
Public Class SurRef

    Private Sub SurRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(3, Langue)
        GroupBox1.Text = TabTexte(81, Langue)
        GroupBox2.Text = TabTexte(3, Langue)
        Label1.Text = TabTexte(15, Langue)
        Label2.Text = TabTexte(16, Langue)
        Label3.Text = TabTexte(17, Langue)
        Label4.Text = TabTexte(15, Langue)
        Label5.Text = TabTexte(16, Langue)
        Label6.Text = TabTexte(17, Langue)
        Button1.Text = TabTexte(80, Langue)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Sph = Val(TextBox1.Text)
        Cyl = Val(TextBox2.Text)
        Axe = Val(TextBox3.Text)
        SrSph = Val(TextBox4.Text)
        SrCyl = Val(TextBox5.Text)
        SrAxe = Val(TextBox6.Text)
        ' The crossed-cylinder sum is LentilleTest's; it leaves its result in the default
        ' instance's fields.
        LentilleTest.CalcSurRef(Sph, Cyl, Axe, SrSph, SrCyl, SrAxe)
        ' The axis is formatted but not rounded to the step; with both cylinders at 90° the parts
        ' add, so -2.00 -1.00 and -0.50 -0.50 give -2.50 -1.50 90°.
        Label7.Text = mRound(LentilleTest.SphResultante, ValArrondi).ToString("+#0.00;-#0.00;0.00") & "      " &
            mRound(LentilleTest.CylResultant, ValArrondi).ToString("0.00") & "      " & LentilleTest.AxeResultant.ToString("0°")
    End Sub

End Class

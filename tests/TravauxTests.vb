Imports System.IO

''' <summary>One test a job, each started from ChoixMenu as the program starts it.</summary>
Public Class TravauxTests
    Inherits Banc

    <Fact>
    Public Sub LangueChoisieChangeLesLibellesEtSEnregistre()
        ' The file starts as one line and holds 101 after the click, so the language change
        ' rewrites it whole from the tables.
        File.WriteAllText(FichierTexte, "1")
        ' Italiano is language 5, so captions are re-read from column 5 of TabTexte: Button1 from
        ' row 3 and the rules menu item from row 79.
        Menu.ItalianoToolStripMenuItem.PerformClick()
        Assert.Equal("L5 R3", Menu.Button1.Text)
        Assert.Equal("L5 R79", Menu.RèglesDadaptationToolStripMenuItem.Text)
        Assert.True(Menu.ItalianoToolStripMenuItem.Checked)
        Dim Lignes = File.ReadAllLines(FichierTexte)
        Assert.Equal("5", Lignes(0))
        Assert.Equal("3;L1 R3;L2 R3;L3 R3;L4 R3;L5 R3", Lignes(3))
        Assert.Equal(101, Lignes.Length)
        ' Only the chosen language keeps its check.
        Menu.EspañolToolStripMenuItem.PerformClick()
        Assert.True(Menu.EspañolToolStripMenuItem.Checked)
        Assert.False(Menu.ItalianoToolStripMenuItem.Checked)
        ' Español is language 4, and the saved file follows the latest choice.
        Assert.Equal("4", File.ReadAllLines(FichierTexte)(0))
    End Sub

    <Fact>
    Public Sub InfoSeFermeSurSonBouton()
        ' This menu item opens Info, whose button caption is row 1; clicking that button leaves
        ' the form disposed.
        Menu.ToolStripMenuItem1.PerformClick()
        Dim Fenetre As Info = Application.OpenForms("Info")
        Assert.Equal("L1 R1", Fenetre.Button1.Text)
        Fenetre.Button1.PerformClick()
        Assert.True(Fenetre.IsDisposed)
    End Sub

    <Fact>
    Public Sub SurRefractionDonneLaCorrectionResultante()
        ' Ouvre calls ChoixMenu's private handler by reflection and takes the last form opened.
        ' Both axes are 90°, so the parts add straight: -1.00 plus -0.50 gives -1.50, and -2.00
        ' plus -0.50 gives -2.50.
        Dim Fenetre As SurRef = Ouvre("Button1_Click")
        Assert.Equal("L1 R81", Fenetre.GroupBox1.Text)
        Tape(Fenetre, "-2.00", "-1.00", "90", "-0.50", "-0.50", "90")
        Fenetre.Button1.PerformClick()
        Assert.Equal("-2.50      -1.50      90°", Fenetre.Label7.Text)
    End Sub

    <Fact>
    Public Sub DistanceVerreOeilDeplaceLaCorrection()
        ' Button2 opens Delta. Moving -8.00 -2.00 from 12 mm to 0 shows -7.25 for the sphere and
        ' -1.75 for the difference of the two moved meridians, both at Banc's 0.25 step.
        Dim Fenetre As Delta = Ouvre("Button2_Click")
        Tape(Fenetre, "-8", "-2", "180", "12", "0")
        Fenetre.Button1.PerformClick()
        Assert.Equal("-7.25      -1.75      180°", Fenetre.Label6.Text)
    End Sub

    <Fact>
    Public Sub SouplesMontreToriqueOuSpherique()
        ' Button3 opens Souples. At 12 mm, -5.00 comes to -4.75 after rounding and the cylinder
        ' stays at or above 0.50, so caption row 25 and the full sphere, cylinder and axis line
        ' are shown.
        Dim Fenetre As Souples = Ouvre("Button3_Click")
        Tape(Fenetre, "-5", "-1", "20", "12")
        Fenetre.Button1.PerformClick()
        Assert.Equal("L1 R25" & vbCrLf & "-4.75      -1.00      20°", Fenetre.Label5.Text)
        ' Only the first two boxes are retyped, so axis 20 and distance 12 stay. The -0.25
        ' cylinder falls under 0.50, so row 24 is shown with the sphere alone, -4 coming to -3.75.
        Tape(Fenetre, "-4", "-0.25")
        Fenetre.Button1.PerformClick()
        Assert.Equal("L1 R24" & vbCrLf & "-3.75", Fenetre.Label5.Text)
    End Sub

    <Fact>
    Public Sub RotationDeplaceLAxeSelonLars()
        ' Button4 opens Rotation. 180 plus 10 is 190, and 190 Mod 180 gives 10.
        Dim Fenetre As Rotation = Ouvre("Button4_Click")
        Tape(Fenetre, "-2", "-1.25", "180", "10")
        Fenetre.Button1.PerformClick()
        Assert.Equal("-2.00      -1.25      10°", Fenetre.Label5.Text)
        ' 5 minus 10 gives -5, which stays -5 after Mod 180 and, not being above 0, gains 180 to
        ' give 175.
        Tape(Fenetre, "-2", "-1.25", "5", "-10")
        Fenetre.Button1.PerformClick()
        Assert.Equal("-2.00      -1.25      175°", Fenetre.Label5.Text)
    End Sub

    <Fact>
    Public Sub RigidesDonneLaPuissanceACommander()
        ' Button5 opens Rigides; boxes 1 to 5 take the old radius, the worn power, the sphere
        ' over-refraction, its vertex distance and the new radius.
        Dim Fenetre As Rigides = Ouvre("Button5_Click")
        Tape(Fenetre, "7.80", "-3.00", "-1.00", "12", "7.70")
        Fenetre.Button1.PerformClick()
        Assert.Equal("7.70      -4.50", Fenetre.Label6.Text)
    End Sub

    <Fact>
    Public Sub ArrondiChoisiSertAuCalculSuivant()
        ' Banc sets ValArrondi to 0.25, so the form opens with RadioButton1 checked.
        Menu.ArrondiToolStripMenuItem.PerformClick()
        Dim Choix As Arrondi = Application.OpenForms("Arrondi")
        Assert.True(Choix.RadioButton1.Checked)
        ' Checking the button raises CheckedChanged, which reads 0.125 from its caption into the
        ' shared step.
        Choix.RadioButton2.Checked = True
        Assert.Equal(0.125F, ValArrondi)
        Dim Fenetre As Delta = Ouvre("Button2_Click")
        Tape(Fenetre, "-8", "-2", "180", "12", "0")
        Fenetre.Button1.PerformClick()
        ' The entry from DistanceVerreOeilDeplaceLaCorrection now rounds the cylinder to -1.625,
        ' shown with two decimals as -1.63, while the sphere still comes to -7.25.
        Assert.Equal("-7.25      -1.63      180°", Fenetre.Label6.Text)
    End Sub

    <Fact>
    Public Sub ReglesModifieesSontEnregistreesEtSuivies()
        Menu.RèglesDadaptationToolStripMenuItem.PerformClick()
        Dim Fenetre As Regles = Application.OpenForms("Regles")
        ' Banc's 0.6 is shown with a period; "1.00" is read by Val as 1 and written back as "1",
        ' with the other two rules unchanged.
        Assert.Equal("0.6", Fenetre.TextBox1.Text)
        Fenetre.TextBox1.Text = "1.00"
        Fenetre.Button1.PerformClick()
        Assert.Equal({"1", "0.1", "0.75"}, File.ReadAllLines(FichierRegles))
        Assert.Equal(1.0F, TabRegles(0))
        Dim Test As New LentilleTest()
        ' A radius difference of 0.80 gives type 1 here, whereas in CalculsTests a 0.70 difference
        ' gives type 2 under Banc's rules, so the saved rule is the one followed.
        Test.PropositionLentille1(7.8, 7.0, 0.4)
        Assert.Equal(1, Test.TypeAdapt)
    End Sub

    <Fact>
    Public Sub LentilleTestProposeSpheriqueOuTorique()
        Dim Fenetre As LentilleTest = Ouvre("Button6_Click")
        Tape(Fenetre, "+0.75", "-3.00", "180", "12", "7.80", "180", "7.30", "0.40")
        ' ValidateChildren raises Validating on every box, so the values are taken before the
        ' proposal is asked for.
        Fenetre.ValidateChildren()
        Fenetre.Button1.PerformClick()
        ' Radii 7.80 and 7.30 differ by 0.50, which gives a spherical lens with back radius 7.65,
        ' caption row 24 and power -0.25.
        Assert.True(Fenetre.RadioButton1.Checked)
        Assert.Equal(7.65D, Fenetre.NumericUpDown1.Value)
        Assert.Equal("L1 R24", Fenetre.Label12.Text)
        Assert.Equal("-0.25", Fenetre.Label14.Text)
        Tape(Fenetre, "+0.75", "-3.00", "180", "12", "7.80", "180", "7.00", "0.40")
        Fenetre.ValidateChildren()
        Fenetre.Button1.PerformClick()
        ' At 7.80 and 7.00 the 0.80 difference turns the proposal toric: second radius 7.25,
        ' caption row 35, power +4.25 -3.50 x 90.
        Assert.True(Fenetre.RadioButton2.Checked)
        Assert.Equal(7.25D, Fenetre.NumericUpDown2.Value)
        Assert.Equal("L1 R35", Fenetre.Label12.Text)
        Assert.Equal("+4.25      -3.50      90°", Fenetre.Label14.Text)
        ' 7.02 - 6.76 comes out just under 0.26 in single precision and still takes the third band.
        Tape(Fenetre, "+0.75", "-3.00", "180", "12", "7.02", "180", "6.76", "0.60")
        Fenetre.ValidateChildren()
        Fenetre.Button1.PerformClick()
        ' The third band gives a spherical lens of radius 6.95, with 0.75 in NumericUpDown3.
        Assert.True(Fenetre.RadioButton1.Checked)
        Assert.Equal(6.95D, Fenetre.NumericUpDown1.Value)
        Assert.Equal(0.75D, Fenetre.NumericUpDown3.Value)
    End Sub

    <Fact>
    Public Sub LentilleTestGardeLaSaisieQuitteeALaSouris()
        Dim Fenetre As LentilleTest = Ouvre("Button6_Click")
        ' A mouse click raises LostFocus before Validating. A negative sphere typed after a
        ' positive one keeps its own sign.
        Tape(Fenetre, "+1", "-3.00", "180", "12", "7.80", "180", "7.30", "0.40")
        ' Declenche raises each event through the protected On method by reflection; the second
        ' entry, -2, keeps its minus sign and is stored as -2.00.
        For Each Saisie In {"+1", "-2"}
            Fenetre.TextBox1.Text = Saisie
            Declenche(Fenetre.TextBox1, "LostFocus", EventArgs.Empty)
            Declenche(Fenetre.TextBox1, "Validating", New ComponentModel.CancelEventArgs())
        Next
        Assert.Equal("-2.00", Fenetre.TextBox1.Text)
        Assert.Equal(-2.0F, Sph)
        ' A value out of range is cleared and not kept.
        Fenetre.TextBox4.Text = "30"
        Declenche(Fenetre.TextBox4, "LostFocus", EventArgs.Empty)
        ' The timer starts before Validating, since the message box it shows blocks the call until
        ' the tick clicks its default button.
        Repond()
        Declenche(Fenetre.TextBox4, "Validating", New ComponentModel.CancelEventArgs())
        Assert.Equal("", Fenetre.TextBox4.Text)
        Assert.Equal(0F, Fenetre.Delta)
    End Sub

    <Fact>
    Public Sub LentilleTestEffaceTout()
        Dim Fenetre As LentilleTest = Ouvre("Button6_Click")
        Tape(Fenetre, "+0.75", "-3.00", "180", "12", "7.80", "10", "7.30", "0.40")
        Fenetre.ValidateChildren()
        ' Button3 clears the form, which also resets the Delta and AxeK0 fields that validation
        ' had filled.
        Fenetre.Button3.PerformClick()
        Assert.Equal(0F, Fenetre.Delta)
        Assert.Equal(0F, Fenetre.AxeK0)
        ' A proposal with no corneal radius takes the smallest back radius.
        Fenetre.Button1.PerformClick()
        Assert.True(Fenetre.RadioButton1.Checked)
        Assert.Equal(4D, Fenetre.NumericUpDown1.Value)
        Fenetre.RadioButton2.Checked = True
        ' Switching to the toric proposal gives the same 4 for the second radius.
        Assert.Equal(4D, Fenetre.NumericUpDown2.Value)
    End Sub

    <Fact>
    Public Sub MatieresAjouteModifieSupprimeEtEnregistre()
        Menu.MatièreToolStripMenuItem.PerformClick()
        Dim Fenetre As Matieres = Application.OpenForms("Matieres")
        ' The name and index are taken when their boxes lose the focus.
        Fenetre.TextBox1.Focus()
        Fenetre.TextBox1.Text = "Verre"
        Fenetre.TextBox2.Focus()
        Fenetre.TextBox2.Text = "1.52"
        Fenetre.Button1.Focus()
        ' Button1 adds the entry; PMMA from Banc holds index 0, so Verre lands at 1.
        Fenetre.Button1.PerformClick()
        Assert.Equal(1.52F, CSng(Val(TableauMat("Verre"))))
        Fenetre.ListBox1.SelectedIndex = 1
        Fenetre.TextBox2.Text = "1.53"
        ' Button2 stores the typed text, "1.53", as the index of the selected name.
        Fenetre.Button2.PerformClick()
        Assert.Equal("1.53", TableauMat("Verre"))
        ' The deletion asks first.
        Fenetre.ListBox1.SelectedIndex = 0
        ' The timer answers the confirmation with its default button, so PMMA, selected at index
        ' 0, is deleted.
        Repond()
        Fenetre.Button3.PerformClick()
        Assert.Equal({"Verre"}, TableauMat.Keys)
        ' Button4 writes each material as a name line followed by an index line, and closes the
        ' form.
        Fenetre.Button4.PerformClick()
        Assert.Equal({"Verre", "1.53"}, File.ReadAllLines(FichierMat))
        Assert.True(Fenetre.IsDisposed)
    End Sub

    <Fact>
    Public Sub MatieresLitLaVirguleEtSupporteUneListeVide()
        ' Under fr-FR the comma is the decimal separator; Banc's Dispose restores the thread's
        ' former culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Menu.MatièreToolStripMenuItem.PerformClick()
        Dim Fenetre As Matieres = Application.OpenForms("Matieres")
        ' A comma is read as the decimal point, and the period stored is read back, whatever the
        ' culture.
        Fenetre.TextBox1.Focus()
        Fenetre.TextBox1.Text = "Verre"
        Fenetre.TextBox2.Focus()
        Fenetre.TextBox2.Text = "1,52"
        Fenetre.Button1.Focus()
        Fenetre.Button1.PerformClick()
        Fenetre.ListBox1.SelectedIndex = 1
        ' Clicking the selected item sets IndiceRef from it, 1.52 here.
        Declenche(Fenetre.ListBox1, "Click", EventArgs.Empty)
        Assert.Equal(1.52F, IndiceRef)
        Dim Test As LentilleTest = Ouvre("Button6_Click")
        ' The "1.49" stored for PMMA is still read as 1.49 by the new LentilleTest under the
        ' French culture.
        Assert.Equal(1.49F, Test.Nbase)
    End Sub

    <Fact>
    Public Sub MatieresSansSelectionNeFaitRien()
        TableauMat.Clear()
        Menu.MatièreToolStripMenuItem.PerformClick()
        Dim Fenetre As Matieres = Application.OpenForms("Matieres")
        ' With an empty list nothing is selected to take, modify or delete.
        Declenche(Fenetre.ListBox1, "Click", EventArgs.Empty)
        Fenetre.Button2.PerformClick()
        Repond()
        Fenetre.Button3.PerformClick()
        Assert.Empty(TableauMat)
    End Sub

End Class

''' <summary>
''' Proposes a rigid trial lens and shows the expected over-refraction. Sph, Cyl, Axe, r0 and r02
''' are not declared here; the handlers share them as state outside the form.
''' </summary>
Public Class LentilleTest
    ''' <summary>
    ''' Distance in mm typed in TextBox4 and passed to calcDelta as the third input of each
    ''' conversion; its validator rejects values above 25.
    ''' </summary>
    Public Delta As Single
    ''' <summary>
    ''' Corneal radius in mm from TextBox5, validated to lie between 4 and 12; its meridian's axis
    ''' is AxeK0, and rK02 (TextBox7) is the other meridian with the same limits.
    ''' </summary>
    Public rK0 As Single
    Public rK02 As Single
    Public AxeK0 As Single
    ''' <summary>
    ''' Value from TextBox8, limited to 0–1.5; ELent starts as Ex + TabRegles(1) in every proposal
    ''' branch.
    ''' </summary>
    Public Ex As Single
    ''' <summary>
    ''' Value shown in NumericUpDown3; the spherical calculation re-derives it from FlecheLentille
    ''' whenever r0 changes.
    ''' </summary>
    Public ELent As Single
    Public NomMatiere As String
    Public Nbase As Single
    ''' <summary>
    ''' Type chosen by PropositionLentille1 (1 spherical, 2 toric); Button1 turns it into a radio
    ''' selection.
    ''' </summary>
    Public TypeAdapt As Byte
    ''' <summary>
    ''' Type picked with the radio buttons (1 spherical, 2 toric) that decides which calculation the
    ''' handlers run; while it is 0, before either button is checked, the dispatching handlers do
    ''' nothing.
    ''' </summary>
    Public ChoixTypeAdaptation As Byte
    Public SphTest As Single
    Public CylTest As Single
    Public AxeTest As Single
    Public r0Test As Single
    Public r02Test As Single
    ''' <summary>
    ''' Outputs of CalcSurRef, read by the two lens calculations right after each call; the three
    ''' are overwritten together on every call.
    ''' </summary>
    Public SphResultante As Single
    Public CylResultant As Single
    Public AxeResultant As Single
    ''' <summary>
    ''' Sagitta stored by PropositionSelonChoix for the proposed lens; 0 means no proposal and turns
    ''' off the ELent re-derivation and the NumericUpDown3 handler.
    ''' </summary>
    Public FlecheLentille As Single
    Public EdgeLiftBase As Single
    Public Const SCA As String = "Sph       Cyl           Axe"
    ''' <summary>
    ''' Diameter used for every sagitta computed over the whole lens; CalcFlecheR0 also uses a local
    ''' 8.5.
    ''' </summary>
    Public Const DiamLent As Double = 9.5
    ''' <summary>
    ''' Closes this form and shows the default ChoixMenu instance; QuitterToolStripMenuItem does the
    ''' same.
    ''' </summary>
    Private Sub MenuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuToolStripMenuItem.Click
        Me.Close()
        ChoixMenu.Show()
    End Sub

    Private Sub ArrondiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArrondiToolStripMenuItem.Click
        ' Errors raised while showing the Arrondi form are skipped, so this click never throws.
        On Error Resume Next
        Arrondi.Show()
    End Sub

    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        Me.Close()
        ChoixMenu.Show()
    End Sub

    Private Sub LentilleTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Records this form as the open window for the shared FenetreOuverte state.
        FenetreOuverte = 6
        GroupBox3.Visible = False
        ' Every caption comes from TabTexte by row index and the current Langue column, so
        ' changing language only needs a reload of this form.
        Me.Text = TabTexte(7, Langue) & ": " & TabTexte(8, Langue)

        'Menu
        MenuToolStripMenuItem.Text = TabTexte(22, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)

        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(67, Langue)
        GroupBox3.Text = TabTexte(48, Langue)
        GroupBox4.Text = TabTexte(23, Langue)

        Label1.Text = TabTexte(15, Langue)
        Label2.Text = TabTexte(16, Langue)
        Label3.Text = TabTexte(17, Langue)
        Label4.Text = TabTexte(4, Langue)
        Label6.Text = TabTexte(68, Langue)
        Label11.Text = TabTexte(69, Langue)

        RadioButton1.Text = TabTexte(24, Langue)
        RadioButton2.Text = TabTexte(25, Langue)

        Button1.Text = TabTexte(48, Langue)
        Button3.Text = TabTexte(18, Langue)

        ' The material list binds to TableauMat through key/value pairs: the key is shown and the
        ' value is the index string read later as Nbase.
        ListBox1.DataSource = New BindingSource(TableauMat, Nothing)
        ListBox1.DisplayMember = "Key"
        ListBox1.ValueMember = "Value"

        ' Default radii of 8 mm so the shared r0 and r02 hold usable values before any proposal is
        ' made.
        r0 = 8
        r02 = 8
    End Sub

    'Input Réfraction
    Private Sub TextBox1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        ' The value is read, range-checked, then read again: clearing the box makes the second Val
        ' return 0, so a rejected entry leaves Sph at 0 instead of the out-of-range number.
        ' e.Cancel is not set, so focus may still move on.
        Sph = Val(TextBox1.Text)
        Select Case Sph
            Case > SphMax
                MsgBox("Sphère: valeur maximale " & SphMax.ToString & " dpt.", MsgBoxStyle.Exclamation, "Erreur")
                TextBox1.Clear()
                TextBox1.Select()
            Case < SphMin
                MsgBox("Sphère: valeur minimale" & SphMin.ToString & " dpt.", MsgBoxStyle.Exclamation, "Erreur")
                TextBox1.Clear()
                TextBox1.Select()
        End Select
        Sph = Val(TextBox1.Text)
    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        Sph = Val(TextBox1.Text)
        ' Re-displays with an explicit sign, e.g. 1.5 becomes "+1.50", -2 becomes "-2.00" and 0
        ' becomes "0.00"; Val reads the leading "+" back, so reformatting is idempotent.
        TextBox1.Text = Sph.ToString("+#0.00;-#0.00;0.00")
    End Sub

    Private Sub TextBox2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating 'OK
        Cyl = Val(TextBox2.Text)
        ' Accepts only cylinders from CylMax up to 0: anything below CylMax or positive is
        ' cleared, and the closing Val then sets Cyl to 0.
        Select Case Cyl
            Case < CylMax
                MsgBox("Maximum " & CylMax.ToString & " dpt.", MsgBoxStyle.Exclamation, "Erreur")
                TextBox2.Clear()
                TextBox2.Select()
            Case > 0
                MsgBox("Cylindres négatifs seulement", MsgBoxStyle.Exclamation, "Erreur")
                TextBox2.Clear()
                TextBox2.Select()

        End Select
        Cyl = Val(TextBox2.Text)
    End Sub

    Private Sub TextBox2_LostFocus(sender As Object, e As EventArgs) Handles TextBox2.LostFocus
        Cyl = Val(TextBox2.Text)
        TextBox2.Text = Cyl.ToString("#0.00")
    End Sub

    Private Sub TextBox3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating 'OK
        Axe = Val(TextBox3.Text)
        ' Axes outside 0–180 are cleared and become 0; both bounds themselves are accepted.
        Select Case Axe
            Case > 180
                MsgBox("Axe entre 0° et 180°", MsgBoxStyle.Exclamation, "Erreur")
                TextBox3.Clear()
                TextBox3.Select()
            Case < 0
                MsgBox("Axe entre 0° et 180°", MsgBoxStyle.Exclamation, "Erreur")
                TextBox3.Clear()
                TextBox3.Select()

        End Select
        Axe = Val(TextBox3.Text)
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As EventArgs) Handles TextBox3.LostFocus
        Axe = Val(TextBox3.Text)
        ' Val stops at the first non-numeric character, so "90°" reads back as 90 on the next
        ' focus change.
        TextBox3.Text = Axe.ToString("#0°")
    End Sub

    Private Sub TextBox4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox4.Validating 'OK
        Delta = Val(TextBox4.Text)
        ' Only an upper bound is checked; a negative distance passes through unchanged.
        Select Case Delta
            Case > 25
                MsgBox("Distance max. = 25 mm ", MsgBoxStyle.Exclamation, "Erreur")
                TextBox4.Clear()
                TextBox4.Select()

        End Select
        Delta = Val(TextBox4.Text)
    End Sub

    Private Sub TextBox4_LostFocus(sender As Object, e As EventArgs) Handles TextBox4.LostFocus
        Delta = Val(TextBox4.Text)
        TextBox4.Text = Delta.ToString("#0")
    End Sub
    'Rayons cornéens
    Private Sub TextBox5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox5.Validating
        rK0 = Val(TextBox5.Text)
        ' The two bounds are checked in sequence; once the first clears the box, rK0 is no longer
        ' re-read before the second test, so both tests see the original value.
        If rK0 < 4 Then
            MsgBox("rK0 minimum 4 mm", MsgBoxStyle.Exclamation, "Erreur")
            TextBox5.Clear()
            TextBox5.Select()

        End If
        If rK0 > 12 Then
            MsgBox("rK0 maximum 12 mm", MsgBoxStyle.Exclamation, "Erreur")
            TextBox5.Clear()
            TextBox5.Select()
        End If
        rK0 = Val(TextBox5.Text)
    End Sub

    Private Sub TextBox5_LostFocus(sender As Object, e As EventArgs) Handles TextBox5.LostFocus
        rK0 = Val(TextBox5.Text)
        ' Shows two decimals, e.g. 7.8 becomes "7.80", matching the 0.05 steps used for the lens
        ' radii.
        TextBox5.Text = rK0.ToString("#0.00")
    End Sub

    Private Sub TextBox6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox6.Validating
        AxeK0 = Val(TextBox6.Text)
        ' Same 0–180 rule as the refraction axis; this axis is later passed to CalcSurRef as the
        ' orientation of the tear-lens cylinder.
        Select Case AxeK0
            Case > 180
                MsgBox("Axe netre 0° et 180°", MsgBoxStyle.Exclamation, "Erreur")
                TextBox6.Clear()
                TextBox6.Select()
            Case < 0
                MsgBox("Axe netre 0° et 180°", MsgBoxStyle.Exclamation, "Erreur")
                TextBox6.Clear()
                TextBox6.Select()
        End Select
        AxeK0 = Val(TextBox6.Text)
    End Sub

    Private Sub TextBox6_LostFocus(sender As Object, e As EventArgs) Handles TextBox6.LostFocus
        AxeK0 = Val(TextBox6.Text)
        TextBox6.Text = AxeK0.ToString("#0°")
    End Sub

    Private Sub TextBox7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox7.Validating
        rK02 = Val(TextBox7.Text)
        If rK02 < 4 Then
            MsgBox("rK02 minimum 4 mm", MsgBoxStyle.Exclamation, "Erreur")
            TextBox7.Clear()
            TextBox7.Select()
        End If
        If rK02 > 12 Then
            MsgBox("rK02 maximum 12 mm", MsgBoxStyle.Exclamation, "Erreur")
            TextBox7.Clear()
            TextBox7.Select()
        End If
        rK02 = Val(TextBox7.Text)
    End Sub

    Private Sub TextBox7_LostFocus(sender As Object, e As EventArgs) Handles TextBox7.LostFocus
        rK02 = Val(TextBox7.Text)
        TextBox7.Text = rK02.ToString("#0.00")
    End Sub

    Private Sub TextBox8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox8.Validating
        Ex = Val(TextBox8.Text)
        ' Values above 1.5 or below 0 are cleared, and Ex then reads as 0.
        If Ex > 1.5 Then
            MsgBox("Excentricité 1.5 maximum", MsgBoxStyle.Exclamation, "Erreur")
            TextBox8.Clear()
            TextBox8.Select()
        End If
        If Ex < 0 Then
            MsgBox("Excentricité 0 minimum", MsgBoxStyle.Exclamation, "Erreur")
            TextBox8.Clear()
            TextBox8.Select()
        End If
        Ex = Val(TextBox8.Text)
    End Sub

    Private Sub TextBox8_LostFocus(sender As Object, e As EventArgs) Handles TextBox8.LostFocus
        Ex = Val(TextBox8.Text)
        TextBox8.Text = Ex.ToString("#0.00")
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The selected item is a KeyValuePair from TableauMat; the key becomes the material name
        ' shown and the value the refractive index.
        NomMatiere = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Key
        ' Val reads the stored period as the decimal point, whatever the culture.
        Nbase = Val(CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Value)
        ' A new material changes only the toric result through RBase, but the current choice is
        ' recomputed either way so the displayed values stay in step.
        Select Case ChoixTypeAdaptation
            Case 1 'Sphérique
                CalcLentilleTestSph(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
            Case 2 'Torique
                CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
        End Select
    End Sub

    '---------- Controls
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged is raised both when this button becomes checked and when it is cleared;
        ' in both cases this handler sets the spherical choice and recomputes.
        ChoixTypeAdaptation = 1
        NumericUpDown2.Visible = False
        ListBox1.Visible = False
        Label10.Visible = False
        ' The proposal runs before the calculation so r0, r02, ELent and FlecheLentille describe
        ' the new lens type when CalcLentilleTestSph reads them.
        PropositionSelonChoix(rK0, rK02, Ex)
        CalcLentilleTestSph(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ChoixTypeAdaptation = 2
        NumericUpDown2.Visible = True
        ListBox1.Visible = True
        Label10.Visible = True
        PropositionSelonChoix(rK0, rK02, Ex)
        ' NumericUpDown.Value throws if set below Minimum, so the proposed r02 is clamped; a
        ' changed value also raises NumericUpDown2_ValueChanged, which runs the toric calculation
        ' once more.
        NumericUpDown2.Value = Math.Max(r02, NumericUpDown2.Minimum)
        CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GroupBox3.Visible = True
        GroupBox4.Visible = True
        Label15.Visible = True
        Label15.Text = TabTexte(40, Langue)
        ' PropositionLentille1 sets TypeAdapt; checking the matching radio button raises its
        ' handler when the state changes, which re-proposes with PropositionSelonChoix before the
        ' explicit calculation below.
        PropositionLentille1(rK0, rK02, Ex)
        Select Case TypeAdapt
            Case 1
                RadioButton1.Checked = True
                ' The calculation is skipped when no corneal radius has been entered (rK0 = 0).
                If rK0 <> 0 Then
                    CalcLentilleTestSph(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
                End If
            Case 2
                RadioButton2.Checked = True
                If rK0 <> 0 Then
                    CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
                End If
        End Select
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Select Case ChoixTypeAdaptation
            Case 1 'Sphérique
                CalcLentilleTestSph(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
            Case 2 'Torique
                CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
        End Select
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Clears the inputs and shared state. Setting the two spin boxes to Minimum raises their
        ' ValueChanged handlers when the value changes, so r0 and r02 end at those minimums rather
        ' than the 0 assigned above.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox8.Text = ""

        Sph = 0
        Cyl = 0
        Axe = 0
        r0 = 0
        r02 = 0

        rK0 = 0
        rK02 = 0
        Ex = 0
        Delta = 0
        AxeK0 = 0
        ' Zeroing the stored sagitta stops later radius changes from recomputing ELent until a new
        ' proposal is made.
        FlecheLentille = 0
        GroupBox3.Visible = False
        NumericUpDown1.Value = NumericUpDown1.Minimum
        NumericUpDown2.Value = NumericUpDown2.Minimum
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' The Decimal control value is converted to Single for the shared r0.
        r0 = NumericUpDown1.Value
        Select Case ChoixTypeAdaptation
            Case 1
                ' A spherical lens has one back radius, so the second meridian follows the first.
                r02 = r0
                CalcLentilleTestSph(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
            Case 2
                CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
        End Select
    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged
        r02 = NumericUpDown2.Value
        CalcLentilleTestTor(Sph, Cyl, Axe, Delta, r0, r02, rK0, AxeK0, rK02, Ex, Nbase)
    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        ELent = NumericUpDown3.Value
        ' Only with a stored sagitta: CalcFlecheR0 writes a new shared r0 that keeps the sagitta
        ' for the new ELent, and setting NumericUpDown1 to it raises that control's handler, which
        ' recalculates.
        If FlecheLentille > 0 Then
            CalcFlecheR0(FlecheLentille, ELent, r0)
            NumericUpDown1.Value = mRound(r0, 0.05)
        End If
    End Sub


    ''' <summary>
    ''' Parameters rK0, rK02 and Ex shadow the fields of the same names, while r0 and r02 are the
    ''' shared state. Cases are tested in order, so a negative Difference (rK02 above rK0) falls
    ''' into the first branch. Example: rK0 = 7.80 and rK02 = 7.50 give Difference 0.30; with
    ''' TabRegles(0) of at least 0.30, the lens is spherical with r0 = 7.80 − 0.30/3 = 7.70.
    ''' </summary>
    Public Sub PropositionLentille1(rK0 As Single, rK02 As Single, Ex As Single)
        Dim Difference As Single
        Dim ELen As Single
        Difference = rK0 - rK02
        Select Case Difference
            Case < 0.05
                TypeAdapt = 1 'Sphérique
                ' Nearly equal radii: the lens is made 0.1 mm flatter than the cornea, e.g. rK0
                ' 7.80 gives 7.90.
                r0 = rK0 + 0.1
                r02 = r0
                ELen = Ex + TabRegles(1)
            Case <= 0.25
                TypeAdapt = 1 'Sphérique
                r0 = rK0
                r02 = r0
                ELen = Ex + TabRegles(1)
            Case <= TabRegles(0)
                TypeAdapt = 1 'Sphérique
                ' r02 is not assigned in this branch and keeps its previous value.
                r0 = rK0 - (rK0 - rK02) / 3
                ELen = Ex + TabRegles(1)
            Case Is > TabRegles(0)
                TypeAdapt = 2 'Torique
                r0 = rK0
                ' Example: rK0 = 8.00 and rK02 = 7.00 give r02 = 8.00 − 1.00 × 0.66 = 7.34, which
                ' mRound then takes with step 0.05.
                r02 = rK0 - (rK0 - rK02) * 0.66
                r02 = mRound(r02, 0.05)
                ELen = Ex + TabRegles(1)
                NumericUpDown1.Value = r0
                NumericUpDown2.Visible = True
                NumericUpDown2.Value = r02
        End Select
        r0 = mRound(r0, 0.05)
        ELen = mRound(ELen, 0.05)
        ' Radii below 4 are replaced by the control's minimum so the assignment cannot throw.
        If r0 < 4 Then
            NumericUpDown1.Value = NumericUpDown1.Minimum
        Else
            NumericUpDown1.Value = r0
        End If
        ' Assigning ELen raises NumericUpDown3_ValueChanged when the value changes; that handler
        ' only acts once FlecheLentille is set.
        NumericUpDown3.Value = ELen
    End Sub

    ''' <summary>
    ''' Re-proposes the radii for the type the user picked, rather than the one PropositionLentille1
    ''' chose. The thresholds match PropositionLentille1, except that the spherical case has no
    ''' TabRegles(0) upper limit, and a toric difference up to 0.25 copies rK02 directly. Each
    ''' branch ends by storing the lens sagitta in FlecheLentille for the spherical calculation.
    ''' </summary>
    Public Sub PropositionSelonChoix(rK0 As Single, rK02 As Single, Ex As Single)
        Dim Difference As Single
        Select Case ChoixTypeAdaptation
            Case 1 'Sphérique
                Difference = rK0 - rK02
                Select Case Difference
                    Case < 0.05
                        r0 = rK0 + 0.1
                        r02 = r0
                        ELent = Ex + TabRegles(1)
                    Case <= 0.25
                        r0 = rK0
                        r02 = r0
                        ELent = Ex + TabRegles(1)
                    Case > 0.25
                        r0 = rK0 - (rK0 - rK02) / 3
                        ELent = Ex + TabRegles(1)
                End Select
                NumericUpDown1.Value = Math.Max(mRound(r0, 0.05), NumericUpDown1.Minimum)
                NumericUpDown2.Visible = False
                ' The sagitta is taken from the unrounded r0 before any later change, and becomes
                ' the target that CalcLentilleTestSph keeps when r0 is adjusted.
                FlecheLentille = FlecheAS(ELent, DiamLent, r0)
            Case 2 'Toriques
                Difference = rK0 - rK02
                Select Case Difference
                    Case < 0.05
                        r0 = rK0 + 0.1
                        r02 = r0
                        ELent = Ex + TabRegles(1)
                    Case <= 0.25
                        r0 = rK0
                        r02 = rK02
                        r02 = mRound(r02, 0.05)
                        ELent = Ex + TabRegles(1)
                    Case > 0.25
                        r0 = rK0
                        r02 = rK0 - (rK0 - rK02) * 0.66
                        r02 = mRound(r02, 0.05)
                        ELent = Ex + TabRegles(1)
                End Select
                ' Negative or too-small radii are clamped to the control's minimum, because a
                ' lower Value would throw.
                NumericUpDown1.Value = Math.Max(r0, NumericUpDown1.Minimum)
                NumericUpDown2.Visible = True
                NumericUpDown2.Value = Math.Max(r02, NumericUpDown2.Minimum)
                FlecheLentille = FlecheAS(ELent, DiamLent, r0)
        End Select
    End Sub

    ''' <summary>
    ''' Finds the value whose combination with r0 yields the sagitta FlecheTheorique over DiamLent:
    ''' the sagitta of r0 minus the target is passed to CalculEX. The result only reaches
    ''' NumericUpDown3; the Elent parameter is a local copy.
    ''' </summary>
    Public Sub CalcFlecheEn(r0 As Single, Elent As Single, FlecheTheorique As Single)
        Dim FlecheR0 As Single
        If r0 <> 0 Then
            FlecheR0 = Fleche(r0, DiamLent) - FlecheTheorique
            Elent = CalculEX(r0, FlecheR0, DiamLent)
            NumericUpDown3.Value = mRound(Elent, 0.05)
        End If
    End Sub

    ''' <summary>
    ''' Solves for the radius that gives the sagitta FBase under the new value E. The difference
    ''' between FBase and the current sagitta is added to the sagitta of the shared r0 over an 8.5
    ''' mm chord, and CalculBCE turns that back into a radius. The result goes to the shared r0 and
    ''' is not returned.
    ''' </summary>
    Public Sub CalcFlecheR0(FBase As Single, E As Single, r0Base As Single)
        Dim Diam As Single = 8.5
        Dim FE2 As Single
        Dim FB As Single
        FE2 = FlecheAS(E, DiamLent, r0Base)
        Dim EcartFleche As Single = FBase - FE2
        FB = Fleche(r0, Diam)
        r0 = CalculBCE(Diam, FB + EcartFleche)
    End Sub

    ''' <summary>
    ''' Parameters shadow the shared state and fields of the same names, so only the values passed
    ''' in are used; results leave through SphTest, CylTest, AxeTest, the labels and possibly ELent.
    ''' </summary>
    Public Sub CalcLentilleTestSph(Sph As Single, Cyl As Single, Axe As Single, Delta As Single, r0 As Single,
                                   r02 As Single, rK0 As Single, AxeK0 As Single, rK02 As Single, Ex As Single,
                                   Nbase As Single)
        Dim SphA As Single = calcDelta(Sph, Delta, 0) 'Conversion du Sph en Sph' vue sans Delta.
        ' Each meridian is converted separately and the cylinder is their difference, e.g. Sph −4
        ' with Cyl −1 converts −4 and −5 and subtracts the first result.
        Dim CylA As Single = calcDelta((Sph + Cyl), Delta, 0) - SphA
        Dim pA1 As Single = LentLarmes(r0, rK0, NLarmes)
        ' One back radius faces both corneal meridians; the tear-lens powers are combined with
        ' opposite signs, so pA12 is their difference: the tear-lens cylinder along AxeK0.
        Dim pA2 As Single = -LentLarmes(r0, rK02, NLarmes)
        Dim pA12 As Single = pA1 + pA2
        ' The eye's cylinder is combined with the tear-lens cylinder at AxeK0. The sphere passed
        ' is 0, which CalcSurRef raises to 0.01, so 0.01 is added to SphResultante before
        ' rounding.
        CalcSurRef(SphA, CylA, Axe, 0, pA12, AxeK0)
        ' The tear lens in the first meridian is taken off the combined sphere to leave the
        ' over-refraction.
        Dim SphRslt As Single = SphResultante - pA1

        ' Keeps the lens at the FlecheLentille value set by PropositionSelonChoix by recomputing
        ' ELent whenever r0 changes. It is skipped while no proposal exists (FlecheLentille = 0), or
        ' while r0 is too small for the lens diameter to have a sagitta (NaN).
        If r0 <> 0 Then
            If FlecheLentille > 0 Then
                Dim FlecheR0 As Single
                FlecheR0 = Fleche(r0, DiamLent) - FlecheLentille
                ELent = CalculEX(r0, FlecheR0, DiamLent)
                NumericUpDown3.Value = mRound(ELent, 0.05)
            End If
        End If
        SphTest = mRound(SphRslt, ValArrondi)
        CylTest = mRound(CylResultant, ValArrondi)
        AxeTest = AxeResultant

        NumericUpDown2.Visible = False
        Label12.Visible = True
        Label13.Visible = True
        Label14.Visible = True
        ' A resulting cylinder under 0.5 in magnitude is shown as sphere only; otherwise sphere,
        ' cylinder and axis are shown on one line.
        If Math.Abs(CylResultant) < 0.5 Then
            Label12.Text = TabTexte(24, Langue)
            Label13.Text = TabTexte(15, Langue)
            Label14.Text = SphTest.ToString("+#0.00;-#0.00;0.00")
        Else
            Label12.Text = TabTexte(36, Langue)
            Label13.Text = TabTexte(15, Langue) & "              " & TabTexte(16, Langue) & "              " &
                           TabTexte(17, Langue)
            Label14.Text = SphTest.ToString("+#0.00;-#0.00;0.00") & "      " & CylTest.ToString("0.00") & "      " & _
                    AxeTest.ToString("0°")
        End If
    End Sub

    ''' <summary>
    ''' Same pipeline as the spherical calculation, except that the lens has two back radii. The
    ''' second tear-lens term uses r02, and the back-surface astigmatism RBase in air is added to
    ''' the tear-lens cylinder. The result is forced to minus cylinder and shifted by an axis
    ''' correction from AxeK0.
    ''' </summary>
    Public Sub CalcLentilleTestTor(Sph As Single, Cyl As Single, Axe As Single, Delta As Single, r0 As Single, _
                                   r02 As Single, rK0 As Single, AxeK0 As Single, rK02 As Single, Ex As Single, _
                                   Nbase As Single)
        Dim SphA As Single = calcDelta(Sph, Delta, 0) 'Conversion du Sph en Sph' vue sans Delta.
        Dim CylA As Single = calcDelta((Sph + Cyl), Delta, 0) - SphA
        Dim pA1 As Single = LentLarmes(r0, rK0, NLarmes)
        Dim pA2 As Single = -LentLarmes(r02, rK02, NLarmes)
        Dim pA12 As Single = pA1 + pA2

        ' Back-surface astigmatism from the two radii: with Nbase 1.5, r02 7.5 and r0 8.0 it is
        ' 500/7.5 − 500/8.0 ≈ 66.67 − 62.50 = 4.17 dpt.
        Dim RBase As Single = Math.Abs((Nbase - 1) * 1000 / r02) - (Nbase - 1) * 1000 / r0

        ' The first-meridian tear lens is subtracted before the combination here, instead of
        ' afterwards as in the spherical case.
        Dim SphBase As Single = SphA - pA1

        CalcSurRef(SphBase, CylA, Axe, 0, RBase + pA12, AxeK0)
        Dim CylRslt As Single = CylResultant
        ' CalcSurRef already negates its cylinder, so this keeps CylTest in minus-cylinder form
        ' for any later input.
        If CylRslt > 0 Then
            CylRslt = CylRslt * (-1)
        End If
        Dim AxeSupp As Single
        ' Axis correction from the corneal axis: AxeK0 30 gives −30, and AxeK0 150 gives 180 − 150
        ' = +30, added to AxeResultant below.
        Select Case AxeK0
            Case <= 90
                AxeSupp = -AxeK0
            Case Else
                AxeSupp = 180 - AxeK0
        End Select
        SphTest = mRound(SphResultante, ValArrondi)
        CylTest = mRound(CylRslt, ValArrondi)
        AxeTest = AxeResultant + AxeSupp
        NumericUpDown2.Visible = True
        Label12.Visible = True
        Label13.Visible = True
        Label14.Visible = True
        ' Sphere-only display when the cylinder is smaller than the threshold in TabRegles(2); its
        ' sign is ignored.
        If Math.Abs(CylResultant) < Math.Abs(TabRegles(2)) Then
            Label12.Text = TabTexte(34, Langue)
            Label13.Text = TabTexte(15, Langue)
            Label14.Text = SphTest.ToString("+#0.00;-#0.00;0.00")
        Else
            Label12.Text = TabTexte(35, Langue)
            Label13.Text = TabTexte(15, Langue) & "              " & TabTexte(16, Langue) & "              " & _
                           TabTexte(17, Langue)
            Label14.Text = SphTest.ToString("+#0.00;-#0.00;0.00") & "      " & CylTest.ToString("0.00") & "      " & _
                    AxeTest.ToString("0°")
        End If
    End Sub

    ''' <summary>
    ''' Combines two crossed cylinders with the double-angle method and writes the sphere, cylinder
    ''' and axis to the shared result fields. The parameters are local copies, so the nudges below
    ''' do not reach the caller. Example: two −1.00 cylinders at the same axis give x1 and z1 that
    ''' add, totalCyl −2.00 and a sphere term of (−1 − 1 + 2)/2 = 0.
    ''' </summary>
    Public Sub CalcSurRef(sphB As Single, cylB As Single, axeB As Single, sphSR As Single, cylSR As Single,
                          axeSR As Single)
        ' A zero sphere on the second input is raised to 0.01, and the cylinder is nudged when it
        ' equals the sphere; both changes end up in totalSP.
        If sphSR = 0 Then
            sphSR = sphSR + 0.01
        End If
        If sphSR - cylSR = 0 Then
            cylSR = cylSR + 0.01
        End If
        ' Axes up to 360 are brought back to 0–180 once; a larger value is reduced by only 180.
        If axeB > 180 Then
            axeB = axeB - 180
        End If

        ' Cylinder axes repeat every 180°, so both axes are doubled, turning each cylinder into a
        ' vector that can be added.
        Dim AxeDegré As Single = 2 * axeB
        Dim AxeCylRefra As Single = 2 * axeSR
        Dim x1 As Single = -cylB * SinAngle(AxeDegré) - cylSR * SinAngle(AxeCylRefra)
        Dim z1 As Single = -cylB * CosAngle(AxeDegré) - cylSR * CosAngle(AxeCylRefra)
        Dim totalCyl As Single = Math.Sqrt(x1 ^ 2 + z1 ^ 2)
        Dim angle As Single
        Dim totalAxe As Single
        ' With z1 = 0 the ratio is undefined, so the angle starts at 0; the sign tests below place
        ' it in the right half-turn.
        If z1 <> 0 Then
            angle = AngleTan(x1 / z1)
        Else
            angle = 0
        End If
        If z1 >= 0 Then
            angle = 360 + angle
        End If
        If angle >= 360 Then
            angle = angle - 360
        End If
        If z1 < 0 Then
            angle = 180 + angle
        End If
        ' Halving undoes the doubling, giving an axis between 0 and 180.
        totalAxe = angle / 2
        totalCyl = -totalCyl
        Dim totalSP As Single
        ' The spherical equivalent is preserved: half of the input cylinders minus half of the
        ' combined one moves into the sphere.
        totalSP = (cylB + cylSR - totalCyl) / 2
        totalSP = totalSP + sphB + sphSR
        SphResultante = totalSP
        CylResultant = totalCyl
        AxeResultant = totalAxe
    End Sub
End Class

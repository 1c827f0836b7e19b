' Form that opens the program's other forms and sets up the shared data they use. On load it runs
' the Droit time check, takes the language number from the first line of FichierTexte, loads the
' remaining semicolon-separated rows into TabTexte, builds TableauMat from line pairs in
' FichierMat and reads three numbers from FichierRegles into TabRegles, then labels its controls
' from TabTexte. Each language menu item sets Langue, relabels the same controls and calls
' EcritCSV, which rewrites FichierTexte so the next start opens in that language.
Imports System.IO
Public Class ChoixMenu

    ''' <summary>
    ''' Order matters: Langue must be read before the menu check marks and captions are set, and
    ''' TabTexte must be filled before any caption lookup.
    ''' </summary>
    Private Sub ChoixMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim index, j, k As Integer
        Dim tab(), TabString() As String
        Dim LecteurMat, LecteurRegles, LecteurTexte As StreamReader

        ' ReadAllLines only sizes TabString to the line count; the loop below fills it again from LecteurMat.
        TabString = File.ReadAllLines(FichierMat)
        LecteurMat = New StreamReader(FichierMat)
        LecteurRegles = New StreamReader(FichierRegles)


        LecteurTexte = New StreamReader(FichierTexte, System.Text.Encoding.Default)
        ' The check runs after the three files are opened but before anything is read from them.
        Call Droit()
        Dim line As String = LecteurTexte.ReadLine
        tab = line.Split(";")
        TabTexte(0, 0) = tab(0)
        ' CByte throws if the first field is not a whole number from 0 to 255.
        Langue = CByte(TabTexte(0, 0))

        ' Only values 1 to 5 check a menu item; any other number leaves all five unchecked, yet it
        ' is still used as the TabTexte column for every caption below.
        Select Case Langue
            Case 1
                FrançaisToolStripMenuItem.Checked = True
            Case 2
                EnglishToolStripMenuItem.Checked = True
            Case 3
                DeutschToolStripMenuItem.Checked = True
            Case 4
                EspañolToolStripMenuItem.Checked = True
            Case 5
                ItalianoToolStripMenuItem.Checked = True
        End Select

        ' Row 0 already holds the language, so file lines go to rows 1, 2, and so on, one field
        ' per column; a file with more rows or fields than TabTexte's bounds raises an index
        ' error.
        Do Until LecteurTexte.Peek = -1
            index += 1
            line = LecteurTexte.ReadLine
            tab = line.Split(";")
            For j = 0 To tab.Length - 1
                TabTexte(index, j) = tab(j)
            Next
        Loop

        LecteurTexte.Close()

        ' Starting at -1 puts the first line in TabString(0) and leaves index equal to the last
        ' line's index, not the line count.
        index = -1
        Do Until LecteurMat.Peek = -1
            index += 1
            TabString(index) = LecteurMat.ReadLine()
        Loop

        LecteurMat.Close()

        ' Lines pair up as key then value: with 6 lines index is 5, so k takes 0, 2 and 4, giving
        ' pairs (0,1), (2,3) and (4,5); with 5 lines index is 4 and the last unpaired line is
        ' skipped.
        For k = 0 To index - 1 Step 2
            If Not TableauMat.ContainsKey(TabString(k)) Then
                ' A repeated key keeps its first value; the comma becomes a period, so "1,49" is
                ' stored as "1.49".
                TableauMat.Add(TabString(k), TabString(k + 1).Replace(",", "."))
            End If
        Next

        index = 0
        Dim reponse As String
        ' The post-test loop runs exactly three times, filling TabRegles(0) to TabRegles(2) from
        ' the first three lines.
        Do
            reponse = LecteurRegles.ReadLine
            ' Val reads only the leading number and uses a period as the decimal separator, so any
            ' text after that number is ignored.
            TabRegles(index) = Val(reponse)
            index += 1
        Loop While index <= 2
        LecteurRegles.Close()


        ' These row numbers tie each control to its TabTexte row; the same mapping is repeated in
        ' all five language handlers, so a change here must be made in all six places.
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        ' Application.Exit asks the forms to close, and the End statement after Me.Close then
        ' stops the process at once.
        Application.Exit()
        Me.Close()
        End
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The buttons and menu items open forms through their Show method, and TabTexte,
        ' TableauMat and TabRegles are filled by the time any of them can be clicked.
        SurRef.Show()
    End Sub

    Private Sub ArrondiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArrondiToolStripMenuItem.Click
        Arrondi.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Delta.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Souples.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Rotation.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Rigides.Show()
    End Sub

    Private Sub MatièreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MatièreToolStripMenuItem.Click
        Matieres.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        LentilleTest.Show()
    End Sub

    Private Sub LimitesToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub FrançaisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrançaisToolStripMenuItem.Click
        ' Each language handler clears the other four check marks, repeats Load's caption mapping
        ' for the new column and then saves the choice.
        Langue = 1
        EnglishToolStripMenuItem.Checked = False
        DeutschToolStripMenuItem.Checked = False
        EspañolToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
        ' Saving here writes the new number to the first line, so the next ChoixMenu_Load starts
        ' in this language.
        EcritCSV(Langue)
    End Sub
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Langue = 2
        FrançaisToolStripMenuItem.Checked = False
        DeutschToolStripMenuItem.Checked = False
        EspañolToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
        EcritCSV(Langue)
    End Sub
    Private Sub DeutschToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeutschToolStripMenuItem.Click
        Langue = 3
        FrançaisToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        EspañolToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
        EcritCSV(Langue)
    End Sub
    Private Sub EspañolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EspañolToolStripMenuItem.Click
        Langue = 4
        FrançaisToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        DeutschToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
        EcritCSV(Langue)
    End Sub
    Private Sub ItalianoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItalianoToolStripMenuItem.Click
        Langue = 5
        FrançaisToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        DeutschToolStripMenuItem.Checked = False
        EspañolToolStripMenuItem.Checked = False
        LangueToolStripMenuItem.Text = TabTexte(14, Langue)
        Button1.Text = TabTexte(3, Langue)
        Button2.Text = TabTexte(4, Langue)
        Button3.Text = TabTexte(5, Langue)
        Button4.Text = TabTexte(6, Langue)
        Button5.Text = TabTexte(7, Langue)
        Button6.Text = TabTexte(8, Langue)
        QuitterToolStripMenuItem.Text = TabTexte(1, Langue)
        ParamètresToolStripMenuItem.Text = TabTexte(2, Langue)
        ArrondiToolStripMenuItem.Text = TabTexte(9, Langue)
        MatièreToolStripMenuItem.Text = TabTexte(10, Langue)
        RèglesDadaptationToolStripMenuItem.Text = TabTexte(79, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        GroupBox2.Text = TabTexte(12, Langue)
        EcritCSV(Langue)
    End Sub
    ''' <summary>
    ''' Saves the chosen language and the whole text table to MotTraduit5.csv, in the same encoding
    ''' ChoixMenu_Load reads it with.
    ''' </summary>
    Sub EcritCSV(NoLangue As Byte)
        Dim j As Integer
        Dim FileStreamW As FileStream

        ' Create overwrites a MotTraduit2.csv left by an interrupted save.
        FileStreamW = New FileStream(FichierTexte2, FileMode.Create)
        Using writer As StreamWriter = New StreamWriter(FileStreamW, System.Text.Encoding.Default)
            ' The first line holds the language number, which ChoixMenu_Load reads back into
            ' TabTexte(0, 0); the rows after it keep the order Load used to fill TabTexte.
            writer.WriteLine(NoLangue)
            ' UBound gives the upper bound of TabTexte's first dimension, so every row up to that
            ' bound is written; rows Load never filled come out as five bare semicolons, and only
            ' columns 0 to 5 are kept.
            For j = 1 To UBound(TabTexte)
                writer.WriteLine(TabTexte(j, 0) & ";" & TabTexte(j, 1) & ";" & TabTexte(j, 2) &
                             ";" & TabTexte(j, 3) & ";" & TabTexte(j, 4) & ";" & TabTexte(j, 5))
            Next
        End Using
        FileStreamW.Close()
        ' FichierTexte is deleted only after the new file has been completely written and closed,
        ' and the rename then puts the new file in its place.
        My.Computer.FileSystem.DeleteFile(FichierTexte)
        My.Computer.FileSystem.RenameFile(FichierTexte2, FichierTexte)
    End Sub

    Private Sub Droit()
        Dim limite As Date = #6/15/2021#
        Dim maintenant As Date = Date.Now

        ' Compares against the local clock; past the limit the message is shown and End stops the
        ' process, so no later line of ChoixMenu_Load runs.
        If maintenant > limite Then
            MsgBox("Temps d''essai terminé. Contactez www.braribex.example pour une licence")
            End
        End If

    End Sub

    Private Sub ParamètresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParamètresToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' This item's caption is not set from TabTexte, so it does not change with the language.
        Info.Show()
    End Sub

    Private Sub RèglesDadaptationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RèglesDadaptationToolStripMenuItem.Click
        ' The rules form is opened after Load has read the three TabRegles values.
        Regles.Show()
    End Sub
End Class

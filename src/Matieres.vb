''' <summary>
''' Edits the shared dictionary TableauMat, which maps a subject name to an index kept as a string,
''' and shows it in ListBox1. Captions come from TabTexte for the current Langue. Adding uses NomMat
''' and IndMat, which are filled only when TextBox1 and TextBox2 lose focus, while editing and
''' deleting act on the selected list item. Button4 rewrites FichierMat with two lines per entry,
''' name then value, before closing. The menu handler writes nothing before closing.
''' </summary>
Public Class Matieres
    ''' <summary>
    ''' Last text of TextBox1, copied on LostFocus and used by Button1 as the new key.
    ''' </summary>
    Dim NomMat As String
    ''' <summary>
    ''' Last number read from TextBox2. It keeps its previous value when the box is left empty.
    ''' </summary>
    Dim IndMat As Single
    Private Sub Matieres_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.DataSource = New BindingSource(TableauMat, Nothing)
        ListBox1.DisplayMember = "Key"
        ListBox1.ValueMember = "Value"

        Me.Text = TabTexte(74, Langue)
        Button1.Text = TabTexte(70, Langue)
        Button2.Text = TabTexte(71, Langue)
        Button3.Text = TabTexte(72, Langue)
        Button4.Text = TabTexte(1, Langue)
        Label1.Text = TabTexte(47, Langue)
        Label2.Text = TabTexte(73, Langue)
        MenuToolStripMenuItem.Text = TabTexte(22, Langue)

    End Sub
    Private Sub MenuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuToolStripMenuItem.Click
        Me.Close()
        ChoixMenu.Show()
    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        NomMat = TextBox1.Text
    End Sub

    Private Sub TextBox2_LostFocus(sender As Object, e As EventArgs) Handles TextBox2.LostFocus
        If TextBox2.Text <> "" Then
            ' Val only accepts a dot as the decimal separator, so "2,5" becomes "2.5" and gives
            ' 2.5.
            IndMat = Val(TextBox2.Text.Replace(",", "."))
        End If
    End Sub


    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub

        Dim Cle As String = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Key
        Dim Valeur As String = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Value

        TextBox1.Text = Cle
        TextBox2.Text = Valeur

        IndiceRef = Val(Valeur)


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click     'Ajouter

        ' Clicking the button has already moved focus, so LostFocus has stored NomMat before these
        ' boxes are cleared.
        If TextBox1.Text <> "" Then
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox1.Select()

        End If
        'Verifier si la matière n'est pas existante.
        If TableauMat.ContainsKey(NomMat) = False Then
            If NomMat <> "" Then
                ' Str puts a leading space before non-negative numbers, so IndMat 2.5 is stored as
                ' " 2.5".
                TableauMat.Add(NomMat, Str(IndMat).Replace(",", "."))
            End If
        End If

        ' A Dictionary sends no change notifications, so the list only reflects changes after it
        ' is rebound to a new BindingSource.
        ListBox1.DataSource = New BindingSource(TableauMat, Nothing)
        ListBox1.DisplayMember = "Key"
        ListBox1.ValueMember = "Value"

        TextBox1.Text = ""
        TextBox2.Text = ""

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click     'Modifier
        'Recuperer cle et valeur du ListBox1 pour les remplacer par Textbox1.text et Textbox2 auparavant modifiés.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub

        Dim Cle As String = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Key
        Dim Valeur As String = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Value

        ' The replacement entry keeps the selected key and takes TextBox2's current text as its
        ' value.
        TextBox1.Text = Cle

        TableauMat.Remove(Cle)      'Supprimer le couple
        TableauMat.Add(TextBox1.Text, TextBox2.Text.Replace(",", "."))      'Ajouter le couple avec les nouvelles valeurs

        ListBox1.DataSource = New BindingSource(TableauMat, Nothing)
        ListBox1.DisplayMember = "Key"
        ListBox1.ValueMember = "Value"

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click     'Supprimer
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Dim Cle As String = CType(ListBox1.SelectedItem, KeyValuePair(Of String, String)).Key

        Dim rep = MsgBox("Voulez-vous vraiment supprimer cette matière?", vbOKCancel)
        ' The rebinding and clearing below run whether or not the deletion is confirmed.
        If rep = vbOK Then
            TableauMat.Remove(Cle)
        End If

        ListBox1.DataSource = New BindingSource(TableauMat, Nothing)
        ListBox1.DisplayMember = "Key"
        ListBox1.ValueMember = "Value"

        TextBox1.Text = ""
        TextBox2.Text = ""

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click       'Sortir

        ' The file is overwritten, and each entry becomes a key line followed by a value line in
        ' dictionary order.
        Using write = New System.IO.StreamWriter(FichierMat)  'Enregistrer le Dictionary dans le fichier
            For Each element In TableauMat
                write.WriteLine(element.Key)
                write.WriteLine(element.Value)
            Next
            write.Close()
        End Using
        Me.Close()

    End Sub

End Class

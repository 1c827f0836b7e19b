Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts behind the trial check: the tables that ChoixMenu's Load would fill are filled
''' here, in a folder of its own, since the forms write their files in the current one.
''' </summary>
Public MustInherit Class Banc
    Implements IDisposable

    Private ReadOnly Ancien As String = Environment.CurrentDirectory
    Protected ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Menu As New ChoixMenu()
    Private ReadOnly Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private WithEvents Reponse As New Timer With {.Interval = 100}

    Protected Sub New()
        Directory.CreateDirectory(Dossier)
        Environment.CurrentDirectory = Dossier
        ' Row i in language j reads "Lj Ri", so a caption tells which row and language it came from.
        For i = 1 To 100
            TabTexte(i, 0) = i
            For j = 1 To 5
                TabTexte(i, j) = "L" & j & " R" & i
            Next
        Next
        Langue = 1
        ValArrondi = 0.25
        TabRegles(0) = 0.6
        TabRegles(1) = 0.1
        TabRegles(2) = 0.75
        TableauMat.Clear()
        TableauMat.Add("PMMA", "1.49")
    End Sub

    ''' <summary>Runs one of ChoixMenu's button handlers and gives the form it opened.</summary>
    Protected Function Ouvre(Gestionnaire As String) As Form
        GetType(ChoixMenu).GetMethod(Gestionnaire, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Menu, {Menu, EventArgs.Empty})
        Return Application.OpenForms(Application.OpenForms.Count - 1)
    End Function

    ''' <summary>Types the values into the form's TextBox1, TextBox2 ... in turn.</summary>
    Protected Sub Tape(Fenetre As Form, ParamArray Valeurs() As String)
        For i = 0 To Valeurs.Length - 1
            Fenetre.Controls.Find("TextBox" & (i + 1), True)(0).Text = Valeurs(i)
        Next
    End Sub

    ''' <summary>Raises one of a control's events, as Windows would.</summary>
    Protected Sub Declenche(Controle As Control, Evenement As String, Arguments As EventArgs)
        GetType(Control).GetMethod("On" & Evenement, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Controle, {Arguments})
    End Sub

    ''' <summary>Answers the next message box with its default button.</summary>
    Protected Sub Repond()
        Reponse.Start()
    End Sub

    Private Sub Reponse_Tick(sender As Object, e As EventArgs) Handles Reponse.Tick
        Reponse.Stop()
        Application.OpenForms(Application.OpenForms.Count - 1).AcceptButton?.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reponse.Dispose()
        Threading.Thread.CurrentThread.CurrentCulture = Culture
        ' Disposed, not closed: closing validates every box, and one left empty shows a message.
        For Each Fenetre In Application.OpenForms.Cast(Of Form).ToList()
            Fenetre.Dispose()
        Next
        Menu.Dispose()
        Environment.CurrentDirectory = Ancien
        Directory.Delete(Dossier, True)
    End Sub

End Class

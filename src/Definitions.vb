''' <summary>
''' Module-level state and constants that any code can read or change: data file names, sphere,
''' cylinder and axis limits, a default rounding step of 0.25, and text and rule tables. Callers all
''' share one copy of these values.
''' </summary>
Module Definitions

    'Mise à niveau de variables AAE

    Public Sph, Cyl, Axe, SrSph, SrCyl, SrAxe As Single
    Public Const FichierMatTemp As String = "MatiereTemp.dat"
    Public Const FichierMat As String = "Matiere.dat"
    Public Const FichierTexte As String = "MotTraduit5.csv"
    Public Const FichierTexte2 As String = "MotTraduit2.csv"
    Public Const FichierTexteBak As String = "MotTraduit.bak"
    Public Const FichierRegles As String = "Regles.txt"
    Public FenetreOuverte As Byte
    Public Marquage180 As Boolean
    Public IndiceRef, r0, r02 As Single
    Public ValArrondi As Single = 0.25
    Public Fv1, Fv2, r0Nouveau, r02Nouveau As Single
    Public TableauMat As New Dictionary(Of String, String)
    Public Choix, ChoixDef As Byte
    Public Const NLarmes As Double = 1.336
    Public Const AxeMax As Integer = 360
    Public Const SphMax As Integer = 6
    Public Const SphMin As Integer = -6
    Public Const CylMax As Integer = -3
    Public Langue As Byte

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this table holds 101 rows of 6 columns, and
    ''' TabRegles holds 3 values.
    ''' </summary>
    Public TabTexte(100, 5) As String
    Public TabRegles(2) As Single

End Module

''' <summary>
''' Math helpers returning Single: trigonometry in degrees, sphere and conic sagitta, radius from
''' sagitta, rounding to a step and power conversions. Sagitta is at the centre of these helpers.
''' Fleche builds on Cathete, CalculBI compares Fleche with FlecheAS, and CalculEX inverts the conic
''' relation that FlecheAS evaluates.
''' </summary>
Module formules

    ' Formules mathématiques

    Public Function FNAB(AA) As Single
        Return (AA / Math.Sqrt(1 - AA * AA))
    End Function
    Public Function FNAC(AA) As Single
        Return Math.Sqrt(1 - AA * AA) / AA
    End Function
    Public Function SinAngle(AA) As Single
        Return Math.Sin(AA * (Math.PI * 2) / 360)
    End Function
    Public Function TanAngle(AA) As Single
        Return Math.Tan(AA * (Math.PI * 2) / 360)
    End Function
    Public Function CosAngle(AA) As Single
        Return Math.Cos(AA * (Math.PI * 2) / 360)
    End Function
    Public Function AngleTan(AA) As Single
        Return (Math.Atan(AA) * (180 / Math.PI))
    End Function
    ''' <summary>
    ''' Arcsine in degrees through the arctangent: 0.5 gives a tangent of 0.577, so the result is
    ''' 30.
    ''' </summary>
    Public Function AngleSin(AA) As Single
        Return AngleTan(FNAB(AA))
    End Function
    Public Function AngleCos(AA) As Single
        Return (90 - AngleSin(AA))
    End Function
    Public Function FNAJ(AA) As Single
        Dim DegresParRadian As Single = (180 / Math.PI)
        Dim AngleDroit As Single = 90 / DegresParRadian

        Return ((-Math.Atan(FNAB(AA)) + AngleDroit) * DegresParRadian)
    End Function

    Public Function FNAI(AA) As Single
        Return FNAJ(Math.Sqrt(1 - AA * AA))
    End Function
    Public Function FNAK(AA) As Single
        Return AngleTan(FNAC(AA))
    End Function
    Public Function Hypo(b, c) As Single
        Return Math.Sqrt(b ^ 2 + c ^ 2)
    End Function
    Public Function Cathete(h, c) As Single
        Return Math.Sqrt(h ^ 2 - c ^ 2)
    End Function

    ''' <summary>
    ''' Sagitta over a chord of width Diam: r = 7.8 and Diam = 9 give 7.8 − 6.371 = 1.429.
    ''' </summary>
    Public Function Fleche(r, Diam) As Single
        Return (r - Cathete(r, Diam / 2))
    End Function

    ''' <summary>
    ''' Rounds half away from zero on the absolute value, then restores the sign. Rounding 1.13 to a
    ''' step of 0.25 gives y = 4 with remainder 0.13 ≥ 0.125, so the result is 1.25. A zero step
    ''' becomes 0.01.
    ''' </summary>
    Public Function mRound(Nombre As Single, Multiple As Single) As Single

        Dim Reste, y, tmp As Single

        If Multiple = 0 Then Multiple = 0.01

        tmp = Nombre

        If (Nombre < 0) Then tmp = Nombre * -1

        y = Int(tmp / Multiple)
        Reste = tmp - y * Multiple

        If (Reste >= Multiple / 2) Then y = y + 1

        If (Nombre < 0) Then y = y * -1

        Return (y * Multiple)

    End Function

    Public Function calcDelta(ByVal S As Single, ByVal d1 As Single, ByVal d2 As Single) As Single

        Dim Ecart As Single = d1 - d2

        If (Ecart > 0) Then
            ' Both branches equal 1/(1/S − Ecart/1000), with distances in mm; S = −5 and 12 mm give
            ' −4.72.
            Return 1 / (1 / S - Ecart / 1000)
        Else
            Return 1 / (1 / S + Math.Abs(Ecart) / 1000)
        End If

    End Function

    ''' <summary>
    ''' Difference of the powers (n − 1)·1000/r for two radii in mm: 7.8, 7.9 and 1.336 give 43.077
    ''' − 42.532 = 0.545.
    ''' </summary>
    Public Function LentLarmes(r0, K0, NLarme) As Single
        Dim vble As Single = (NLarme - 1) * 1000

        Return ((vble / r0) - (vble / K0))
    End Function

    ''' <summary>
    ''' Conic sagitta r/p·(1 − sqrt(1 − p·y²/r²)) with y = DT/2. Here p is 1 − e² when e ≥ 0 and
    ''' 1/(1 − e²) when e is negative, and e = 0 gives the same result as Fleche.
    ''' </summary>
    Public Function FlecheAS(e As Single, DT As Single, r As Single) As Single

        If (e < 0) Then
            ' On traite une ellypse
            Dim F As Single = (1 / (1 - e ^ 2))
            Return (r / F * (1 - (Math.Sqrt(1 - (F * ((DT / 2) ^ 2) / r ^ 2)))))
        Else
            Return (r / (1 - e ^ 2) * (1 - (Math.Sqrt(1 - ((1 - e ^ 2) * ((DT / 2) ^ 2) / r ^ 2)))))
        End If

    End Function

    ''' <summary>
    ''' Solves the conic sagitta relation for e: e² = 1 + ((D/2)² − 2·r0·Fx)/Fx², where Fx is the
    ''' sphere sagitta minus BI. A non-positive e² returns 0.
    ''' </summary>
    Public Function CalculEX(r0 As Single, BI As Single, Diametre As Single) As Single

        Dim Fx As Single = Fleche(r0, Diametre) - BI
        Dim Numerateur As Single = ((Diametre / 2) ^ 2) - (2 * r0 * Fx)
        Dim Ex As Single = CSng(Numerateur / (Fx ^ 2)) + 1

        If Ex <= 0 Then Return 0 Else Return Math.Sqrt(Ex)

    End Function

    Public Function CalculBI(r0 As Single, E As Single, Diametre As Single) As Single

        Dim FlecheAsph As Single = FlecheAS(E, Diametre, r0)
        Dim Bi As Single = 0

        If (Diametre / 2 < r0) Then
            Bi = Fleche(r0, Diametre) - FlecheAsph
        End If

        Return Bi

    End Function

    ''' <summary>
    ''' Radius from chord and sagitta, the inverse of Fleche: 9 and 1.429 give 22.292 / 2.858 =
    ''' 7.80.
    ''' </summary>
    Public Function CalculBCE(Diam As Single, F As Single) As Single

        Return ((((Diam / 2) ^ 2) + (F ^ 2)) / (2 * F))

    End Function

End Module

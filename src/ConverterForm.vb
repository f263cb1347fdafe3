''' <summary>
''' Converts a coordinate typed as decimal degrees or as degrees, minutes and seconds into a polar
''' description around a fixed pole: a distance in km, a sector numbered 1 to 12 for each 30° of
''' direction, and an offset inside that sector, joined into a short code. The GotFocus handlers
''' clear old results and set modus, which converta_Click reads to decide which set of fields is the
''' source; it fills the other set, then control checks a bounding box and hands off to convert.
''' convert does the spherical trigonometry, writes radius, sector and minutes, and calls
''' DeMeRaioDentro, which walks the radius down in 0.02 steps until the back-transformed point
''' leaves its sector. reconvert runs the same mapping backwards from the sector, minutes and radius
''' fields to latitude and longitude. The methods pass their intermediate angles through form-level
''' fields, so each call overwrites values the others left behind.
''' </summary>
Public Class ConverterForm
    ''' <summary>
    ''' Input mode: "dez" means the decimal lat/lon boxes are the source, "MinSek" means the
    ''' degree/minute/second boxes are; the GotFocus handlers set it and converta_Click reads it.
    ''' </summary>
    Dim modus As String
    'Variable declaration
    Dim latTop, latBottom, lonLeft, lonRight As Double
    Dim L2back As Double, BgradBack As Double
    ''' <summary>
    ''' Working angles shared by convert, DeMeRaioDentro and reconvert; the names ending in rd or
    ''' Rad hold radians, the ones ending in grad, grd or grau hold degrees.
    ''' </summary>
    Dim poleLatRad, poleLonRad, latRad, later, latergrd, latergrad, L2grad, raio As Double, radiograu As Double
    ''' <summary>
    ''' poleLat and poleLon are assigned only in convert, so they stay 0 until the first conversion
    ''' has run.
    ''' </summary>
    Dim poleLat As Double, poleLon As Double, latitude As Double, longitude As Double
    Dim deltaLonRad As Double, cosR As Double, Rrd As Double
    Dim cosL2 As Double, L2rd As Double
    Dim cosLater As Double, Later_rd As Double, Later_rd_B As Double
    ''' <summary>
    ''' richtung is the sector number 1 to 12 chosen in convert; n is the loop counter reused by
    ''' several For loops.
    ''' </summary>
    Dim n As Integer, richtung As Integer
    ''' <summary>
    ''' Sector recomputed for each trial radius in DeMeRaioDentro and compared with the sector shown
    ''' on the form.
    ''' </summary>
    Dim horaTest As Integer
    ''' <summary>
    ''' Integer copies of the distance and the in-sector offset in km, used to build the short code.
    ''' </summary>
    Dim raioShort As Integer, laterShort As Integer

    Private Sub ConverterForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Date and a clock label are filled once here; Timer1_Tick keeps the clock current.
        dia.Text = DateValue(Now)
        Timer1.Enabled = True
        version.Text = "2"
        modus = "dez"
        version.Text = "3"

        ' Accepted area: latitude 2 to 13.2, longitude 8 to 17.
        latTop = 13.2
        latBottom = 2.0
        lonLeft = 8.0
        lonRight = 17.0

    End Sub
    Private Sub converta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles converta.Click
        ' In "dez" mode the decimal boxes are split into degrees, minutes and seconds; in "MinSek"
        ' mode the decimal is rebuilt, e.g. 11°, 7', 30" gives 11 + 7/60 + 30/3600 = 11.125.
        ' Either way control then reads the decimal boxes.
        If modus = "dez" Then
            ToMinSec()
        ElseIf modus = "MinSek" Then
            lat.Text = Str(Val(LatD.Text) + Val(LatM.Text) / 60 + Val(LatS.Text) / 3600)
            lon.Text = Str(Val(LonD.Text) + Val(LonM.Text) / 60 + Val(LonS.Text) / 3600)
        End If
        control()
    End Sub


    Sub control()
        ' Val reads only a leading number with "." as decimal separator, so an empty box gives 0,
        ' which then fails the latitude range test.
        latitude = Val(lat.Text)
        longitude = Val(lon.Text)

        If longitude < lonLeft Or longitude > lonRight Or latitude > latTop Or latitude < latBottom Then
            comentario.Text = "out of country"
            Exit Sub
        End If
        ' An exact hit on the pole skips the trigonometry and produces a zero-radius code
        ' directly.
        If latitude = poleLat And longitude = poleLon Then
            shortcode.Text = cityLabel.Text & " r0"
        ElseIf modus = "sq" Then
        Else
            convert()
        End If
    End Sub

    Sub convert()

        ' The pole is fixed here on every call; later steps and reconvert rely on these two
        ' fields.
        comentario.Text = "_"
        poleLat = 3.8614
        poleLon = 11.5205
        ' Math.Atan(1) is π/4, so multiplying by Math.Atan(1)/45 turns degrees into radians and
        ' the inverse factor turns radians back.
        poleLatRad = poleLat * Math.Atan(1) / 45
        poleLonRad = poleLon * Math.Atan(1) / 45
        deltaLonRad = (longitude - poleLon) * Math.Atan(1) / 45
        latRad = latitude * Math.Atan(1) / 45
        ' Spherical law of cosines: cosR is the cosine of the angular distance between the point
        ' and the pole.
        cosR = Math.Sin(latRad) * Math.Sin(poleLatRad) + _
        Math.Cos(latRad) * Math.Cos(poleLatRad) * Math.Cos(deltaLonRad)
        ' The exact ±1 cases are handled apart because the formula below divides by Sqrt(1 −
        ' cos²), which is 0 there.
        If cosR = 1 Then
            Rrd = 0
        ElseIf cosR = -1 Then
            Rrd = 4 * Math.Atan(1)
        Else
            ' Math.Atan(−x / Sqrt(1 − x²)) + π/2 equals arccos(x), so Rrd is the angular distance
            ' in radians, 0 to π.
            Rrd = Math.Atan(-cosR / Math.Sqrt(-cosR * cosR + 1)) + 2 * Math.Atan(1)
        End If
        If longitude = poleLon And latitude = poleLat Then Rrd = 0

        radiograu = Rrd * 45 / Math.Atan(1)
        ' One degree is taken as 111.18 km; truncating after ×111180 and dividing by 1000 keeps
        ' whole metres, e.g. 0.5° gives 55590/1000 = 55.59 km.
        raio = Int(radiograu * 111180) / 1000
        radius.Text = Str(raio)
        ' Assigning to an Integer rounds, so raioShort is the distance to the nearest km.
        raioShort = radiograu * 111.18
        'Berechnung von lamda aus cosL2
        If (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
        * Math.Cos(poleLatRad) * Math.Sin(latRad) _
        * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
        - Math.Cos(poleLatRad) * Math.Sin(latRad)) _
        + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) _
        * Math.Sin(deltaLonRad)) = 0 Then
            cosL2 = 1

        Else
            ' The numerator and the cos·sin(Δλ) term are two components of the direction from the
            ' pole to the point; dividing by their combined length keeps cosL2 within −1 to 1.
            cosL2 = (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) _
            * Math.Sin(latRad)) / Math.Sqrt((Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
            - Math.Cos(poleLatRad) * Math.Sin(latRad)) * (Math.Cos(latRad) * Math.Sin(poleLatRad) _
            * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) _
            + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) _
            * Math.Sin(deltaLonRad))
        End If
        If cosL2 = 1 Then
            L2rd = 0
        ElseIf cosL2 = -1 Then
            L2rd = 4 * Math.Atan(1)
        Else
            L2rd = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) _
            + 2 * Math.Atan(1)
        End If
        ' L2rd is 0 to π, so L2grad starts between −180 and 0.
        L2grad = -L2rd * 45 / Math.Atan(1)
        'Winkel im Bereich zwischen -180 und 180 versetzen
        If longitude > poleLon Or longitude < poleLon - 180 Then L2grad = -L2grad
        ' The thresholds rise, so every test that holds overwrites the previous one and the last
        ' true one wins; latergrad is the distance in degrees to the sector's upper edge. E.g.
        ' L2grad = 40 passes the 0 and 30 tests and ends with sector 4, latergrad 60 − 40 = 20.
        If L2grad >= 0 Then
            latergrad = 30 - L2grad
            richtung = 5
        End If
        If L2grad >= 30 Then
            latergrad = 60 - L2grad
            richtung = 4
        End If
        If L2grad >= 60 Then
            latergrad = 90 - L2grad
            richtung = 3
        End If
        If L2grad >= 90 Then
            latergrad = 120 - L2grad
            richtung = 2
        End If
        If L2grad >= 120 Then
            latergrad = 150 - L2grad
            richtung = 1
        End If
        If L2grad >= 150 Then
            latergrad = 180 - L2grad
            richtung = 12
        End If
        ' Negative angles use the same scheme downwards, with latergrad measured from the sector
        ' edge nearest zero: L2grad = −40 passes the < 0 and −30 tests and ends with sector 7,
        ' latergrad −30 − (−40) = 10.
        If L2grad < 0 Then
            latergrad = -L2grad
            richtung = 6
        End If
        If L2grad <= -30 Then
            latergrad = -30 - L2grad
            richtung = 7
        End If
        If L2grad <= -60 Then
            latergrad = -60 - L2grad
            richtung = 8
        End If
        If L2grad <= -90 Then
            latergrad = -90 - L2grad
            richtung = 9
        End If
        If L2grad <= -120 Then
            latergrad = -120 - L2grad
            richtung = 10
        End If
        If L2grad <= -150 Then
            latergrad = -150 - L2grad
            richtung = 11
        End If
        ' L2grad cannot go below −180, so this catches exactly −180 and puts it in sector 12 with
        ' offset 0, the same sector as +150 to +180.
        If L2grad <= -180 Then
            latergrad = -180 - L2grad
            richtung = 12

        End If
        ' Str prefixes a space for non-negative numbers, which is why readers of this box use
        ' Mid(..., 2) or Val.
        sector.Text = Str(richtung)


        Later_rd = latergrad * Math.Atan(1) / 45
        ' Law of cosines with two equal sides Rrd and the angle latergrad between them: cosLater
        ' is the cosine of the arc from the point to the sector edge at the same distance from the
        ' pole.
        cosLater = Math.Cos(Rrd) * Math.Cos(Rrd) + Math.Sin(Rrd) * Math.Sin(Rrd) * Math.Cos(Later_rd)

        ' Using >= here catches rounding slightly above 1, where Sqrt(1 − cos²) would be of a
        ' negative number.
        If cosLater >= 1 Then
            Later_rd_B = 0
        ElseIf cosLater = -1 Then
            Later_rd_B = 4 * Math.Atan(1)
        Else : On Error Resume Next
            Later_rd_B = Math.Atan(-cosLater / Math.Sqrt(-cosLater * cosLater + 1)) + 2 * Math.Atan(1)
        End If
        latergrd = Later_rd_B * 45 / Math.Atan(1)
        ' Same km scaling and truncation to metres as the radius.
        later = Int(111180 * latergrd) / 1000
        minutes.Text = Str(later)
        laterShort = 111.18 * latergrd
        ' DeMeRaioDentro overwrites latitude, longitude, Rrd, L2grad and other shared fields; the
        ' code built below uses only raioShort, laterShort and sector.Text, which it leaves
        ' unchanged.
        DeMeRaioDentro()
        shortcode.Text = "CM "
        ' raioShort is an Integer, so this holds only when the distance rounds to 0 km.
        If raioShort < 0.5 Then shortcode.Text += " r0" : Exit Sub
        ' When the offset is more than half the radius the method stops and shortcode stays "CM ".
        If laterShort > raioShort / 2 Then Exit Sub
        ' Mid(..., 2) drops the leading space Str adds; e.g. sector 4, offset 3, radius 25 gives
        ' "CM  m4:3  r25".
        shortcode.Text &= " m" & Mid(sector.Text, 2)
        If laterShort > 0 Then shortcode.Text &= ":" & Mid(Str(laterShort), 2)
        shortcode.Text &= "  r" & Mid(Str(raioShort), 2)
    End Sub

    ''' <summary>
    ''' Starting at the radius shown in the radius box, rebuilds a point from sector, offset and a
    ''' shrinking radius, then recomputes that point's sector from the pole; the loop stops at the
    ''' first radius whose sector differs from sector.Text, leaving that point's latitude, longitude
    ''' and L2grad in the shared fields.
    ''' </summary>
    Sub DeMeRaioDentro()
        Dim sectorNo As Integer, L2back2 As Double, BgradBack2 As Double, cosL2x As Double, raioNew As Double, raioString As String = ""
        Dim raioChar As String, laterChar As String
        ' Commas become points because Val only takes "." as decimal separator.
        For n = 1 To Len(radius.Text)
            raioChar = Mid(radius.Text, n, 1)
            If raioChar = "," Then raioChar = "."
            raioString &= raioChar
        Next
        ' The bounds are evaluated once: an empty radius box gives Val 0 and a single pass at 0,
        ' while a negative value runs no pass at all. A radius of 25.5 gives 1276 passes: 25.5,
        ' 25.48, down to 0.
        For raioNew = Val(raioString) To 0 Step -0.02
            Dim raioNewrd As Double, latergrdNew As Double, cosLaterRaio As Double, later_rd_raio As Double
            Dim latergrdRaio As Double, raioGrad As Double, LonX As Double, LatY As Double
            ' A Dim with an initializer inside the loop runs again on each pass, so laterString is
            ' rebuilt from minutes.Text every time.
            Dim laterString As String = ""
            sectorNo = Val(sector.Text)
            For n = 1 To Len(minutes.Text)
                laterChar = Mid(minutes.Text, n, 1)
                If laterChar = "," Then laterChar = "."
                laterString &= laterChar
            Next
            ' Here the km values are scaled by 1111.8 rather than the 111.18 used in reconvert.
            raioNewrd = raioNew * Math.Atan(1) / 1111.8 / 45
            latergrdNew = Val(laterString) * Math.Atan(1) / 1111.8 / 45

            cosLaterRaio = Math.Cos(latergrdNew)
            If Math.Sin(raioNewrd) = 0 Then
                cosL2x = 1
            Else
                ' Solves the law of cosines from convert for the angle at the pole: cos(later) =
                ' cos²r + sin²r·cosL gives cosL = (cos(later) − cos²r) / sin²r; the Sin = 0 test
                ' above avoids dividing by zero at radius 0.
                cosL2x = (cosLaterRaio - Math.Cos(raioNewrd) * Math.Cos(raioNewrd)) / (Math.Sin(raioNewrd) * Math.Sin(raioNewrd))
            End If
            If cosLaterRaio = 1 Then
                later_rd_raio = 0
            ElseIf cosLaterRaio = -1 Then
                later_rd_raio = 4 * Math.Atan(1)
            Else
                later_rd_raio = Math.Atan(-cosL2x / Math.Sqrt(-cosL2x * cosL2x + 1)) + 2 * Math.Atan(1)
            End If
            latergrdRaio = later_rd_raio * 45 / Math.Atan(1)
            'Berechnung Lamda2 aus Later und Winkelzentrierung
            If sectorNo = 12 Then L2grad = 180 - latergrdRaio
            If sectorNo = 1 Then L2grad = 150 - latergrdRaio
            If sectorNo = 2 Then L2grad = 120 - latergrdRaio
            If sectorNo = 3 Then L2grad = 90 - latergrdRaio
            If sectorNo = 4 Then L2grad = 60 - latergrdRaio
            If sectorNo = 5 Then L2grad = 30 - latergrdRaio
            If sectorNo = 6 Then L2grad = -latergrdRaio
            If sectorNo = 7 Then L2grad = -latergrdRaio - 30
            If sectorNo = 8 Then L2grad = -latergrdRaio - 60
            If sectorNo = 9 Then L2grad = -latergrdRaio - 90
            If sectorNo = 10 Then L2grad = -latergrdRaio - 120
            If sectorNo = 11 Then L2grad = -latergrdRaio - 150
            L2rd = L2grad * Math.Atan(1) / 45

            'Berechnung der kartesischen Koordinaten aus den Polkoordinaten und Umkehrung der Pollage
            raioGrad = raioNew / 1111.8
            ' Converts the radius to degrees and takes 90° minus it, so the point is placed in a
            ' frame whose pole is the fixed pole.
            raioNewrd = (90 - raioGrad) * Math.Atan(1) / 45
            BgradBack2 = Math.Cos(raioNewrd) * Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Cos(L2rd) - Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            If BgradBack2 = 1 Then
                BgradBack = -2 * Math.Atan(1)
            ElseIf BgradBack2 = -1 Then
                BgradBack = 2 * Math.Atan(1)
            Else
                ' Math.Atan(−x / Sqrt(1 − x²)) equals −arcsin(x); the ±1 cases are set directly
                ' above because the Sqrt would be 0.
                BgradBack = Math.Atan(-BgradBack2 / Math.Sqrt(-BgradBack2 * BgradBack2 + 1))
            End If
            BgradBack = BgradBack * 45 / Math.Atan(1)
            ' LonX and LatY are the horizontal Cartesian components of the point after rotating
            ' the pole frame back to ordinary latitude and longitude.
            LonX = -Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Cos(L2rd)
            LonX += Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Sin(L2rd)
            LonX -= Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            LatY = -Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Cos(L2rd)
            LatY -= Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Sin(L2rd)
            LatY -= Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            'Berechnung von lamda aus cosL2
            If Math.Sqrt(LonX * LonX + LatY * LatY) = 0 Then
                cosL2 = 1
            Else
                ' Normalising LonX by the horizontal length gives the cosine of the longitude
                ' direction; the zero-length case is set to 1 to avoid dividing by zero.
                cosL2 = LonX / Math.Sqrt(LonX * LonX + LatY * LatY)
            End If
            If cosL2 = 1 Then
                L2back2 = 0
            ElseIf cosL2 = -1 Then
                L2back2 = 4 * Math.Atan(1)
            Else
                L2back2 = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
            End If

            'Lamda im Bereich zwischen -180 und 180 Grad
            L2back = 180 - L2back2 * 45 / Math.Atan(1)
            If LatY > 0 Then L2back = -L2back
            'Distanzberechnung, nun nicht mehr von Nullpol aus
            latitude = BgradBack
            longitude = L2back
            poleLatRad = poleLat * Math.Atan(1) / 45
            poleLonRad = poleLon * Math.Atan(1) / 45
            deltaLonRad = (longitude - poleLon) * Math.Atan(1) / 45
            latRad = latitude * Math.Atan(1) / 45
            cosR = Math.Sin(latRad) * Math.Sin(poleLatRad) + _
            Math.Cos(latRad) * Math.Cos(poleLatRad) * Math.Cos(deltaLonRad)
            If cosR = 1 Then
                Rrd = 0
            ElseIf cosR = -1 Then
                Rrd = 4 * Math.Atan(1)
            Else
                Rrd = Math.Atan(-cosR / Math.Sqrt(-cosR * cosR + 1)) _
                + 2 * Math.Atan(1)
            End If

            If longitude = poleLon And latitude = poleLat Then Rrd = 0

            radiograu = Rrd * 45 / Math.Atan(1)
            ' Unlike convert, this keeps hundredths of radiograu × 1111.8.
            raio = Int(radiograu * 1111.8) / 100


            If Math.Sqrt(Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
            * Math.Cos(poleLatRad) * Math.Sin(latRad) _
            * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
            - Math.Cos(poleLatRad) * Math.Sin(latRad)) _
            + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) _
            * Math.Sin(deltaLonRad)) = 0 Then
                cosL2 = 1

            Else
                cosL2 = (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) _
                * Math.Sin(latRad)) / Math.Sqrt((Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) _
                - Math.Cos(poleLatRad) * Math.Sin(latRad)) * (Math.Cos(latRad) * Math.Sin(poleLatRad) _
                * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) _
                + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) _
                * Math.Sin(deltaLonRad))
            End If
            If cosL2 = 1 Then
                L2rd = 0
            ElseIf cosL2 = -1 Then
                L2rd = 4 * Math.Atan(1)
            Else
                L2rd = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) _
                + 2 * Math.Atan(1)
            End If


            L2grad = -L2rd * 45 / Math.Atan(1)
            'Winkel im Bereich zwischen -180 und 180 versetzen
            If longitude > poleLon Or longitude < poleLon - 180 Then L2grad = -L2grad
            ' Same rising and falling thresholds as in convert, without the offset, so horaTest is
            ' the sector of the rebuilt point.
            If L2grad >= 0 Then horaTest = 5
            If L2grad >= 30 Then horaTest = 4
            If L2grad >= 60 Then horaTest = 3
            If L2grad >= 90 Then horaTest = 2
            If L2grad >= 120 Then horaTest = 1
            If L2grad >= 150 Then horaTest = 12
            If L2grad < 0 Then horaTest = 6
            If L2grad <= -30 Then horaTest = 7
            If L2grad <= -60 Then horaTest = 8
            If L2grad <= -90 Then horaTest = 9
            If L2grad <= -120 Then horaTest = 10
            If L2grad <= -150 Then horaTest = 11
            If L2grad <= -180 Then horaTest = 12
            ' Leaving the loop here keeps the first radius at which the rebuilt point falls in
            ' another sector; if none does, the loop runs down to 0.
            If horaTest <> Val(sector.Text) Then Exit For
        Next
    End Sub
    ''' <summary>
    ''' Splits the decimal boxes into whole degrees, whole minutes and seconds truncated to
    ''' hundredths, e.g. 11.125 gives 11°, 7.5 → 7', 0.5 × 6000 = 3000 → 30.00". Math.Abs drops the
    ''' sign, so a negative value yields the same boxes as its positive.
    ''' </summary>
    Sub ToMinSec()
        Dim difminlat As Double
        Dim lym As Integer, sek As Double
        Dim sym As Integer, sek2 As Double
        Dim latD2 As Integer
        latD2 = Int(Math.Abs(Val(lat.Text)))

        LatD.Text = Str(latD2)
        Dim lonD2 As Integer
        lonD2 = Int(Math.Abs(Val(lon.Text)))

        LonD.Text = Str(lonD2)
        difminlat = Math.Abs(Val(lat.Text)) - latD2
        Dim difminlon As Double
        difminlon = Math.Abs(Val(lon.Text)) - lonD2
        lym = Int(difminlat * 60)
        LatM.Text = Str(lym)
        sym = Int(difminlon * 60)
        LonM.Text = Str(sym)
        sek = Int(6000 * (difminlat * 60 - lym)) / 100
        LatS.Text = Str(sek)
        sek2 = Int(6000 * (difminlon * 60 - sym)) / 100
        LonS.Text = Str(sek2)
    End Sub
    ''' <summary>
    ''' Turns the sector, minutes (offset in km) and radius (km) boxes back into decimal latitude
    ''' and longitude, then refreshes the degree/minute/second boxes. It reads poleLat and poleLon,
    ''' which only convert sets.
    ''' </summary>
    Sub reconvert()
        'Für die Umkehrung der Pollage von Lat und Lon für die Malwerte
        Dim sectorNo As Integer, L2back2 As Double, BgradBack2 As Double, cosL2x As Double, raioNew As Double, raioString As String = ""
        Dim cosLaterRaio As Double, later_rd_raio As Double
        sectorNo = Val(sector.Text)
        ' Val of an empty sector box is 0, so a cleared box returns the pole itself and empties
        ' the distance boxes.
        If sectorNo = 0 Then
            minutes.Text = ""
            radius.Text = ""
            lat.Text = Str(poleLat)
            lon.Text = Str(poleLon)
        Else
            Dim raioNewrd As Double, latergrdNew As Double, latergrdRaio As Double, LonX As Double, LatY As Double
            Dim raioChar As String, laterChar As String
            For n = 1 To Len(radius.Text)
                raioChar = Mid(radius.Text, n, 1)
                If raioChar = "," Then raioChar = "."
                raioString &= raioChar
            Next
            ' Unlike DeMeRaioDentro, this scales km to degrees with 111.18.
            raioNewrd = Val(raioString) * Math.Atan(1) / 111.18 / 45
            Dim laterString As String = ""
            For n = 1 To Len(minutes.Text)
                laterChar = Mid(minutes.Text, n, 1)
                If laterChar = "," Then laterChar = "."
                laterString &= laterChar
            Next

            latergrdNew = Val(laterString) * Math.Atan(1) / 111.18 / 45

            cosLaterRaio = Math.Cos(latergrdNew)
            If Math.Sin(raioNewrd) = 0 Then
                cosL2x = 1
            Else
                ' Same inversion of the law of cosines as in DeMeRaioDentro: the offset arc and
                ' radius give the cosine of the angle at the pole.
                cosL2x = (cosLaterRaio - Math.Cos(raioNewrd) * Math.Cos(raioNewrd)) / (Math.Sin(raioNewrd) * Math.Sin(raioNewrd))
            End If
            If cosLaterRaio = 1 Then
                later_rd_raio = 0
            ElseIf cosLaterRaio = -1 Then
                later_rd_raio = 4 * Math.Atan(1)
            Else
                later_rd_raio = Math.Atan(-cosL2x / Math.Sqrt(-cosL2x * cosL2x + 1)) + 2 * Math.Atan(1)
            End If
            latergrdRaio = later_rd_raio * 45 / Math.Atan(1)
            ' Sector plus offset back to the signed direction angle, e.g. sector 7 with offset 10
            ' gives −10 − 30 = −40°.
            If sectorNo = 12 Then L2grad = 180 - latergrdRaio
            If sectorNo = 1 Then L2grad = 150 - latergrdRaio
            If sectorNo = 2 Then L2grad = 120 - latergrdRaio
            If sectorNo = 3 Then L2grad = 90 - latergrdRaio
            If sectorNo = 4 Then L2grad = 60 - latergrdRaio
            If sectorNo = 5 Then L2grad = 30 - latergrdRaio
            If sectorNo = 6 Then L2grad = -latergrdRaio
            If sectorNo = 7 Then L2grad = -latergrdRaio - 30
            If sectorNo = 8 Then L2grad = -latergrdRaio - 60
            If sectorNo = 9 Then L2grad = -latergrdRaio - 90
            If sectorNo = 10 Then L2grad = -latergrdRaio - 120
            If sectorNo = 11 Then L2grad = -latergrdRaio - 150

            L2rd = L2grad * Math.Atan(1) / 45

            'Berechnung der kartesischen Koordinaten aus den Polkoordinaten und Umkehrung der Pollage
            raioNew = Val(raioString) / 111.18
            ' The radius is turned into degrees and then into 90° minus it before the pole-frame
            ' rotation.
            raioNewrd = (90 - raioNew) * Math.Atan(1) / 45
            BgradBack2 = Math.Cos(raioNewrd) * Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Cos(L2rd) - Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            If BgradBack2 = 1 Then
                BgradBack = -2 * Math.Atan(1)
            ElseIf BgradBack2 = -1 Then
                BgradBack = 2 * Math.Atan(1)
            Else
                BgradBack = Math.Atan(-BgradBack2 / Math.Sqrt(-BgradBack2 * BgradBack2 + 1))
            End If
            BgradBack = BgradBack * 45 / Math.Atan(1)
            LonX = -Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Cos(L2rd)
            LonX += Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Sin(L2rd)
            LonX -= Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            LatY = -Math.Sin(poleLat * Math.Atan(1) / 45) * Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Cos(L2rd)
            LatY = LatY - Math.Cos(poleLon * Math.Atan(1) / 45) * Math.Cos(raioNewrd) * Math.Sin(L2rd)
            LatY = LatY - Math.Cos(poleLat * Math.Atan(1) / 45) * Math.Sin(poleLon * Math.Atan(1) / 45) * Math.Sin(raioNewrd)
            'Berechnung von lamda aus cosL2
            If Math.Sqrt(LonX * LonX + LatY * LatY) = 0 Then
                cosL2 = 1
            Else
                cosL2 = LonX / Math.Sqrt(LonX * LonX + LatY * LatY)
            End If
            If cosL2 = 1 Then
                L2back2 = 0
            ElseIf cosL2 = -1 Then
                L2back2 = 4 * Math.Atan(1)
            Else
                L2back2 = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
            End If
            'Lamda im Bereich zwischen -180 und 180 Grad
            L2back = 180 - L2back2 * 45 / Math.Atan(1)
            If LatY > 0 Then L2back = -L2back
            ' Str output already uses "." as decimal separator, so ToMinSec can read these boxes
            ' back with Val.
            lat.Text = Str(BgradBack)
            lon.Text = Str(L2back)
        End If
        ' In the sector-0 branch the radius box was just emptied, so DeMeRaioDentro runs a single
        ' pass at radius 0.
        DeMeRaioDentro()
        ToMinSec()

    End Sub


    Private Sub lat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lat.GotFocus
        ' Clearing every derived box when decimal latitude gets focus keeps results from an
        ' earlier point from being shown with a new input; modus tells converta_Click to read the
        ' decimal boxes.
        LatD.Text = "" : LatM.Text = "" : LatS.Text = "" : lat.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "dez"
        shortcode.Text = ""
    End Sub

    Private Sub lon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lon.GotFocus
        LonD.Text = "" : LonM.Text = "" : LonS.Text = "" : lon.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "dez"
        shortcode.Text = ""
    End Sub

    Private Sub LatD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LatD.GotFocus
        ' Only the box being entered and the decimal latitude are cleared, so the other
        ' degree/minute/second boxes keep their values and feed the rebuilt decimal.
        LatD.Text = "" : lat.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        shortcode.Text = ""
        modus = "MinSek"
    End Sub

    Private Sub LatM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LatM.GotFocus
        LatM.Text = "" : lat.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LatS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LatS.GotFocus
        LatS.Text = "" : lat.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LonD.GotFocus
        LonD.Text = "" : lon.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LonM.GotFocus
        LonM.Text = "" : lon.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LonS.GotFocus
        LonS.Text = "" : lon.Text = "" : sector.Text = "" : minutes.Text = "" : radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub sector_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub minutes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub radius_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refreshes the clock label on each timer tick.
        hora.Text = TimeString

    End Sub

    Private Sub hemisferio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EastWest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub minutes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub userID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
End Class

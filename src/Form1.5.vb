' Handles the form's coordinate and point-list actions. Coordinates typed in the two Text1 boxes
' are checked, formatted and sent to web map endpoints for reverse geocoding, elevation and route
' links, with the geocoding and elevation requests gated by WebOK. Chercher scans ListView2 for
' the text in Text4, colours the matching rows, and builds CSV lines for an optional export file
' plus the shared ChnCarte string. Button5 later turns ChnCarte into an HTML map through Jscript,
' so a search must find something first for the map to have points. Menu and checkbox handlers
' flip the grades flag that Chercher reads and relabel the import button.
Imports System.Drawing
Imports System.Globalization.CultureInfo
Imports System.Text
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim LAT1 As String
        Dim LONG1 As String
        Dim url As String


        ' Text1(1) is read as latitude and Text1(0) as longitude; a blank or whitespace-only box
        ' stops here with a green flash and no request is built.
        If Text1(1).Text.Trim = "" Or Text1(0).Text.Trim = "" Then flash(ColorTranslator.ToOle(Color.Green), "Coordonnées non définies", 1.5) : Exit Sub
        LAT1 = Text1(1).Text
        LAT1 = LAT1.Trim
        LONG1 = Text1(0).Text
        LONG1 = LONG1.Trim
        If LAT1 = "" Or LONG1 = "" Then flash(ColorTranslator.ToOle(Color.Blue), "Coordonnées non définies", 1.5) : Exit Sub
        ' When WebOK is false this click only calls testWebOK and no lookup is made.
        If WebOK Then
            ' The coordinates go out as typed, latitude first, with no number reformatting, unlike
            ' Coord_pour_Google and LongLat.
            url = "http://maps.googleapis.com/maps/api/geocode/xml?latlng=" + LAT1 + "," + LONG1 + "&sensor=false"
            DecodeGeoInv(url)
        Else
            testWebOK()
        End If

    End Sub


    ''' <summary>
    ''' Indice = 1 also writes the matches to Extrait_Poi_base.csv; any other value only colours
    ''' rows and rebuilds ChnCarte. ChnCarte is cleared up front, so a search with no match leaves
    ''' Button5 nothing to draw.
    ''' </summary>
    Private Sub Chercher(ByVal Indice As Integer)
        Dim StRet As String
        Dim NumEnreg As Integer
        Dim mot_Reel As New StringBuilder
        Dim mot_recherche As String
        Dim Chn_Extract As String
        Dim Chn_Modif As String
        Dim I As Integer
        Dim J As Integer
        Dim Nb_Trouv As Integer
        RAZ_Couleur()

        mot_recherche = ""
        Chn_Modif = ""
        Nb_Trouv = 0
        NumEnreg = 0
        ChnCarte = ""


        If Text4.Text.Trim = "" Then flash(ColorTranslator.ToOle(Color.Green), "Aucune chaine de recherche demandée'", 2) : Exit Sub
        For J = 1 To ListView2.Items.Count
            mot_Reel = New StringBuilder("")
            mot_recherche = Text4.Text

            ' The searchable text is columns 0 to 7, each preceded by a space: subitems "A" and
            ' "B" give " A B", so a search text starting with a space matches only at the start of
            ' a column.
            For I = 1 To 8
                mot_Reel.Append(" " + ListView2.Items(J - 1).SubItems(I - 1).Text)
            Next I
            ' With Check1 checked both sides are upper-cased, making the match case-insensitive.
            If Check1.CheckState = CheckState.Checked Then
                mot_Reel = New StringBuilder(mot_Reel.ToString.ToUpper)
                mot_recherche = mot_recherche.ToUpper
            End If

            ' IndexOf gives -1 when absent, so adding 1 yields 0 (False); a match at position 0
            ' gives 1 and any later match a larger value, all True.
            If mot_Reel.ToString.IndexOf(mot_recherche) + 1 Then
                ListView2.Items(J - 1).ForeColor = Color.BlueViolet
                Nb_Trouv = Nb_Trouv + 1
                StRet = ""
                ' The record is columns 0 to 8 joined by semicolons, nine fields; with the grades
                ' menu checked, column 0 first goes through Conv_Lng_Chn and column 1 through
                ' Conv_Lat_Chn.
                Chn_Extract = ListView2.Items(J - 1).SubItems(0).Text
                If CoordEnGradesToolStripMenuItem.Checked Then Chn_Extract = Conv_Lng_Chn(Chn_Extract)
                StRet += Chn_Extract
                For I = 1 To 8
                    Chn_Extract = ListView2.Items(J - 1).SubItems(I).Text
                    If I = 1 AndAlso CoordEnGradesToolStripMenuItem.Checked Then Chn_Extract = Conv_Lat_Chn(Chn_Extract)
                    StRet += ";"
                    StRet += Chn_Extract
                Next I
                Chn_Modif += StRet + NewLine
                NumEnreg = NumEnreg + 1
                ' ChnCarte gets the same record plus a running number and the $#$ separator, so
                ' the second match ends in ";2$#$".
                ChnCarte += StRet + ";" + CStr(NumEnreg) + "$#$"
            End If

        Next J
        If Indice = 1 Then
            If Chn_Modif <> "" Then

                ' OpenMode.Output replaces any existing file in the current directory; PrintLine
                ' adds a line break after text that already ends with one.
                FileOpen(2, "Extrait_Poi_base.csv", OpenMode.Output)
                PrintLine(2, Chn_Modif)
                FileClose(2)
                flash(ColorTranslator.ToOle(Color.Yellow), "Sélection sauvée sous 'Extrait_Poi_base.csv'", 2)
            Else
                flash(ColorTranslator.ToOle(Color.Yellow), "Aucun enregistrement trouvé'", 2)
            End If
        End If
        ' The count is shown for any Indice, but only when at least one row matched.
        If Nb_Trouv > 0 Then MsgBox(CStr(Nb_Trouv) + " références trouvées")
    End Sub

    ''' <summary>
    ''' Builds a route URL from the stored origin (RefLat, RefLon) to the typed coordinates and
    ''' hands it to AppelWeb. A RefLat of exactly 0 is taken as no origin, so an origin on the
    ''' equator is refused too.
    ''' </summary>
    Sub itin()
        Dim A As String

        Dim Pt As New Pt_GEOGRAPHIQUE
        Dim GoalPt As New Pt_GEOGRAPHIQUE
        Pt.LatDegDD = RefLat
        Pt.LonDegDD = RefLon
        If RefLat = 0 Then flash(ColorTranslator.ToOle(Color.Blue), "Redéfinir l'origine", 2) : Exit Sub
        If Trim(Text1(0).Text) = "" Or Trim(Text1(1).Text) = "" Then flash(ColorTranslator.ToOle(Color.Green), "Redéfinir les coordonnées", 2) : Exit Sub
        ' Val reads a period as decimal separator and stops at the first other character: "45,5"
        ' becomes 45 and "abc" becomes 0.
        GoalPt.LatDegDD = Val(Text1(1).Text)
        GoalPt.LonDegDD = Val(Text1(0).Text)
        A = "https://maps.google.com/maps?output=kml&saddr=@"
        ' Str also writes a period but puts a space before positive numbers, hence the Trim:
        ' Str(45.5) is " 45.5".
        A += Trim(Str(Pt.LatDegDD)) + "," + Trim(Str(Pt.LonDegDD))
        A += "+&daddr=@" + Trim(Str(GoalPt.LatDegDD)) + "," + Trim(Str(GoalPt.LonDegDD))
        A += "&key=XXX"
        AppelWeb(A)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        itin()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Chercher(1)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click


        AppelAlt()
    End Sub

    Private Sub AppelAlt()
        Dim url As String
        Dim CoordG As String
        ' Coord_pour_Google has already flashed its message when it returns an empty string, so
        ' nothing more is shown here.
        If WebOK Then
            CoordG = Coord_pour_Google()
            If CoordG <> "" Then
                url = "http://maps.googleapis.com/maps/api/elevation/json?locations=" + CoordG + "&sensor=false"
                DecodeAltitude(url)
            Else : Exit Sub
            End If
        Else
            testWebOK()
        End If
    End Sub
    ''' <summary>
    ''' Returns longitude then latitude, the reverse order of Coord_pour_Google, each passed through
    ''' CvDecUS; an empty result means a message was already flashed.
    ''' </summary>
    Private Function LongLat() As String
        Dim LAT1 As String
        Dim LONG1 As String

        If Text1(1).Text.Trim = "" Or Text1(0).Text.Trim = "" Then flash(ColorTranslator.ToOle(Color.Green), "Coordonnées non définies", 1.5) : Return ("")
        LAT1 = Text1(1).Text
        LAT1 = LAT1.Trim
        LONG1 = Text1(0).Text
        LONG1 = LONG1.Trim

        LAT1 = CvDecUS(LAT1)
        LONG1 = CvDecUS(LONG1)
        If LAT1 = "" Or LONG1 = "" Then flash(ColorTranslator.ToOle(Color.Blue), "Coordonnées non définies", 1.5) : Return ("")
        Return (LONG1 + "," + LAT1)
    End Function


    ''' <summary>
    ''' Reads the whole response as plain text and takes the value after the first "elevation" by
    ''' character position rather than by parsing the JSON, then appends it in metres to _Text1_2.
    ''' </summary>
    Public Sub DecodeAltitude(ByVal Cible As String)
        Dim str1 As String
        Dim stream1 As Stream
        Dim Siteweb As String
        Dim wbclient1 As System.Net.WebClient
        Dim rep As String
        Dim ind1 As Integer
        Dim posvirg As Integer

        Siteweb = Cible
        wbclient1 = New System.Net.WebClient()

        stream1 = wbclient1.OpenRead(Siteweb)
        Dim sr1 As New StreamReader(stream1)
        str1 = sr1.ReadToEnd
        rep = "elevation"
        ' Skipping the key plus three characters steps over the closing quote, a space and the
        ' colon: for "elevation" : 1608.6379, the rest starts " 1608.6379,".
        ind1 = InStr(str1, rep) + 3

        Siteweb = Mid(str1, ind1 + Len(rep))
        rep = ","
        ' posvirg is the number of characters before the first comma; with no comma, or one in
        ' first place, the box is cleared instead.
        posvirg = InStr(Siteweb, rep) - 1
        If posvirg > 0 Then
            Siteweb = Mid(Siteweb, 1, posvirg)
            ' Val(" 1608.6379") is 1608.6379, and Format gives 1608.64 using the current culture's
            ' decimal separator.
            Siteweb = Format(Val(Siteweb), "#0.00")
            ' The value is appended, so repeated clicks leave several altitudes in the box.
            _Text1_2.Text = _Text1_2.Text + " " + Siteweb + " m"
        Else : _Text1_2.Text = ""
        End If

        stream1.Close()

    End Sub
    Private Function Coord_pour_Google() As String
        Dim LAT1 As String
        Dim LONG1 As String

        If Text1(1).Text.Trim = "" Or Text1(0).Text.Trim = "" Then flash(ColorTranslator.ToOle(Color.Green), "Coordonnées non définies", 1.5) : Return ("")
        LAT1 = Text1(1).Text
        LAT1 = LAT1.Trim
        LONG1 = Text1(0).Text
        LONG1 = LONG1.Trim

        If LAT1 = "" Or LONG1 = "" Then flash(ColorTranslator.ToOle(Color.Blue), "Coordonnées non définies", 1.5) : Return ("")

        ' CdblStr runs only after the emptiness checks; the result puts latitude first, the order
        ' the elevation request's locations parameter receives.
        LONG1 = CdblStr(LONG1)
        LAT1 = CdblStr(LAT1)

        Return (LAT1 + "," + LONG1)
    End Function

    ''' <summary>
    ''' Draws the points of the last Chercher run: ChnCarte goes through Jscript.Liste_Poi, a zoom
    ''' level is derived from Delta_Pos, and the page is centred on Baryc_Lat, Baryc_Long.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim chn1 As String
        Dim chn2 As String
        Dim Chn_Ajust As String
        If ChnCarte <> "" Then
            chn2 = Jscript.Liste_Poi(ChnCarte)
            ' A Delta_Pos at or below 0.000001, zero and negatives included, skips the logarithm,
            ' which would otherwise divide by zero, and uses zoom 14.
            If Delta_Pos > 0.000001 Then
                ' Natural log: Delta_Pos 0.01 gives Int(ln 500000) = 13, and 50 gives Int(ln 100)
                ' = 4. Str adds a leading space.
                Chn_Ajust = Str(Int(Math.Log(5000 / Delta_Pos)))
            Else : Chn_Ajust = "14"
            End If
            ' The string is compared numerically; Delta_Pos above about 1839 makes the log fall
            ' below 1, and the zoom level is then forced to 2.
            If Chn_Ajust < 1 Then Chn_Ajust = "2"  ' centrage automatique du niveau de zoom

            ' Str writes each coordinate with a period and a leading space for positive values,
            ' giving for example " 48.85, 2.35".
            chn1 = Str(Baryc_Lat) + "," + Str(Baryc_Long)
            Jscript.Creation_Html(chn2, Chn_Ajust, chn1)
        End If
    End Sub


    Private Sub CoordEnGradesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoordEnGradesToolStripMenuItem.Click
        ' Only the checked state changes here; Chercher reads it on its next run when building
        ' exported records.
        CoordEnGradesToolStripMenuItem.Checked = Not CoordEnGradesToolStripMenuItem.Checked
    End Sub

    Private Sub Frame3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame3.Enter

    End Sub


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            _Command3_4.Text = "Imp. Long. , Lat. asc"
            CheckBox2.Text = "L/l"

        Else
            _Command3_4.Text = "Imp. Lat. , Long. asc"
            CheckBox2.Text = "l/L"

        End If
    End Sub

#Region "Décl base"
    Private Sub _Command3_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_2.Click
        DecodeOpenStreetmap()
    End Sub


    Private Sub _Command3_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_4.Click
        DecodeASC()
    End Sub

    Private Sub _Command2_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command2_2.Click
        CarteOpenStreetmap()
    End Sub

    Private Sub _Label5_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Label5_0.Click

    End Sub

    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged

    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
#End Region

    Private Sub ASCPoiWarnerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ASCPoiWarnerToolStripMenuItem.Click
        ListeSauveASC(FicActuel)
    End Sub

    Private Sub ImportCoordonnéesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportCoordonnéesToolStripMenuItem.Click
        StartProcess("PoiBaseCoord.pdf")
    End Sub

    Private Sub _Mnu_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Mnu_9.Click

    End Sub

    Private Sub MiseÀJourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiseÀJourToolStripMenuItem.Click
        Dim Vs As String
        ' The version is read from the assembly information each time the menu item is clicked.
        Vs = My.Application.Info.Version.ToString
        MsgBox("G. Calvoto " + vbCr + "25 mai 2020" + vbCr + "V. " + Vs)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

    End Sub

    Private Sub _Mnu_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Mnu_2.Click

    End Sub

    Private Sub AProposToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click

    End Sub


End Class

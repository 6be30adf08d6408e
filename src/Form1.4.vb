' Code for the main form that keeps a grid of semicolon-separated records, edits the current
' record through text boxes, and moves coordinates between the clipboard, web maps and those
' boxes. Text1(0) holds the longitude, Text1(1) the latitude, Text1(2) an address and Text1(3) a
' date. The clipboard decoders fill the two coordinate boxes first and then call DecodeGeoInv,
' which puts a reverse-geocoded address into Text1(2). The map launchers read the same boxes back
' and build a URL for AppelWeb. File loading and clipboard imports both add rows to ListView2 and
' advance the shared LigneActive counter.
Option Strict Off
Option Explicit On

Imports System.Drawing
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Address box. DecodeGeoInv and DecodeASC write it directly, and Text1(2) refers to the same
    ''' control.
    ''' </summary>
    Private WithEvents _Text1_2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' After a calendar pick its caption becomes "date correcte" and it takes the focus.
    ''' </summary>
    Public WithEvents Command4 As System.Windows.Forms.Button
    ''' <summary>
    ''' ListeCharge shows the loaded file name here.
    ''' </summary>
    Public WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Appends the records of nomfic to the grid without clearing it. It uses file channel 2, and
    ''' any error jumps to TLC so that the channel is still closed.
    ''' </summary>
    Public Sub ListeConcatene(ByRef nomfic As String)
        Dim ligne As String = ""
        Dim tbl() As String
        Dim long_tbl As Integer
        Dim i As Integer
        On Error GoTo TLC
        If ExisteFile(nomfic) Then
            ' Closes channel 2 first, in case an earlier read left it open, so that the FileOpen
            ' below can reuse the number.
            FileClose(2)
            FileOpen(2, nomfic, OpenMode.Input)
            Do While Not EOF(2)
                long_tbl = 0
                ligne = LineInput(2)
                tbl = ligne.Split(";")
                ' A line with n separators gives n+1 fields. For example "a;b;c;d" gives an upper
                ' bound of 3, so long_tbl is 4.
                long_tbl = tbl.GetUpperBound(0) + 1
                ' Lines with three fields or fewer, such as "a;b;c", add no row.
                If long_tbl > 3 Then
                    With ListView2.Items.Add(tbl(0))
                        For i = 1 To long_tbl - 1
                            .SubItems.Add(tbl(i))
                        Next
                    End With
                End If
                ' Counts every line read, including the ones skipped above.
                LigneActive = LigneActive + 1
            Loop
            Command1(1).Enabled = True
            ' The count is only used as a flag here: any non-empty file leaves LigneActive at 1.
            If LigneActive > 0 Then LigneActive = 1
            FileClose(2)
        End If
TLC:
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Replaces the grid with the records of nomfic, using the same row rule as ListeConcatene. It
    ''' also records nomfic as the current file in FicActuel, Label4 and the form caption.
    ''' </summary>
    Public Sub ListeCharge(ByRef nomfic As String)
        Dim i As Integer
        Dim tbl() As String
        Dim ligne As String
        Dim long_tbl As Integer
        Dim j As Integer
        FileClose(2)
        If ExisteFile(nomfic) Then
            FileOpen(2, nomfic, OpenMode.Input)
            i = 1
            ListView2.Items.Clear()
            ' Resetting the counter makes the later "> 0" test reflect only this file.
            LigneActive = 0
            Label7.Text = " "
            Do While Not EOF(2)
                long_tbl = 0
                ligne = LineInput(2)
                tbl = ligne.Split(";")
                long_tbl = tbl.GetUpperBound(0) + 1
                If long_tbl > 3 Then
                    With ListView2.Items.Add(tbl(0))
                        For j = 1 To long_tbl - 1
                            .SubItems.Add(tbl(j))
                        Next
                    End With
                End If
                LigneActive = LigneActive + 1
            Loop
            Command1(1).Enabled = True
            If LigneActive > 0 Then LigneActive = 1
            FileClose(2)
            FicActuel = nomfic
            Label4.Text = "fichier : " & FicActuel
        End If
        FileClose(2)
        ' The caption is set even when the file does not exist.
        Text = nomfic
    End Sub

    Public Sub MnOp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MnOp_2.Click, _MnOp_4.Click
        ' Recovers the menu index from the sender's position in the MnOp array. Only index 2 acts:
        ' it stores the current file as the default and saves the settings.
        Dim Index As Integer = Array.IndexOf(Me.MnOp, eventSender)
		Select Case Index
            Case 2
                FicDefaut = FicActuel
                IniSauve()
        End Select
    End Sub

    Public Sub MnOpInout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MnOpInout_1.Click, _MnOpInout_2.Click
        ' Index 1 shows Frame5 with both suffix boxes pre-filled, each with a leading dot.
        If Array.IndexOf(Me.MnOpInout, eventSender) = 1 Then
            Text2(0).Text = "." & SuffBot
            Text2(1).Text = "." & SuffPOI
            Frame5.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same effect as MonthCalendar1_DateChanged: copies the selected date into the date box and
    ''' moves the focus to Command4.
    ''' </summary>
    Private Sub MonthCalendar1_DateClick(ByVal DateClicked As Date)
        Text1(3).Text = MonthCalendar1.SelectionStart
        Command4.Text = "date correcte"
        Command4.Focus()
    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option1_1.CheckedChanged, _Option1_0.CheckedChanged
        ' CheckedChanged fires for the button that is unchecked as well as for the one that is
        ' checked. This test keeps the work to one run per switch.
        If eventSender.Checked Then
            If isInitializingComponent Then Exit Sub
            Dim Index As Integer = Array.IndexOf(Me.Option1, eventSender)
            ' The mode is the option's index: 0 uses the ChnEnteteMyco headers and 1 uses the
            ' ChnEntetePOI headers in creation_Entetes.
            FMode = Index
            creation_Entetes()
            Me.Text1(3).Text = Date.Today
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole text on entry, so that typing replaces it.
    ''' </summary>
    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_1.Enter, _Text1_0.Enter, _Text1_8.Enter, _Text1_5.Enter, _Text1_4.Enter, _Text1_7.Enter, _Text1_6.Enter, _Text1_2.Enter, _Text1_3.Enter
        Dim Index As Integer = Array.IndexOf(Me.Text1, eventSender)
        Me.Text1(Index).SelectionStart = 0
        Me.Text1(Index).SelectionLength = Len(Me.Text1(Index).Text)
    End Sub


    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text1_1.KeyPress, _Text1_0.KeyPress, _Text1_8.KeyPress, _Text1_5.KeyPress, _Text1_4.KeyPress, _Text1_7.KeyPress, _Text1_6.KeyPress, _Text1_2.KeyPress, _Text1_3.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        ' A null character is marked handled, so it is dropped; every other key passes through
        ' unchanged.
        If KeyAscii = 0 Then eventArgs.Handled = True
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub

    Private Sub Text1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles _Text1_1.MouseDown, _Text1_0.MouseDown, _Text1_8.MouseDown, _Text1_5.MouseDown, _Text1_4.MouseDown, _Text1_7.MouseDown, _Text1_6.MouseDown, _Text1_2.MouseDown, _Text1_3.MouseDown
        Dim Button As Integer = eventArgs.Button
        Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim Index As Integer = Array.IndexOf(Me.Text1, eventSender)
        ' A right-click moves the highlight from the previously active box to this one and opens
        ' the Frame6 editor loaded with its text. Text_Act remembers which box Command8 writes
        ' back to.
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Text1(Text_Act).BackColor = System.Drawing.Color.White
            Text_Act = Index
            Text1(Index).BackColor = System.Drawing.Color.FromArgb(255, 255,192)
            Frame6.Visible = True
            ' Fixed editor geometry: width 478, height 300, left 163, top 301.
            RedimFrame1(Frame6, "", 478, 300, 163, 301)
            Text3.Focus()
            Edite_texte(Text1(Index).Text, Index)
        End If
    End Sub
    ''' <summary>
    ''' Index 0 validates the edit and index 1 only cancels. Both paths return the focus to the
    ''' active box, clear its highlight and hide the editor.
    ''' </summary>
    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command8_1.Click, _Command8_0.Click
        Dim chn As String
        Dim Index As Integer = Array.IndexOf(Me.Command8, eventSender)
        chn = ""
        Select Case Index
            Case 0
                ' Prise en compte de modif
                chn = Text3.Text
                ' The box stores line breaks as "\", the reverse of the substitution in
                ' Edite_texte.
                substitue(chn, CR, "\")
                Text1(Text_Act).Text = chn
        End Select
        Text1(Text_Act).Focus()
        Text1(Text_Act).BackColor = System.Drawing.Color.White
        Frame6.Visible = False
    End Sub
    ''' <summary>
    ''' Turns a latitude in grads into degrees as text. For example "50" gives 45. Str$ puts a
    ''' leading space before positive values and always uses "." as the decimal point.
    ''' </summary>
    Public Function Conv_Lat_Chn(ByVal lat As String) As String
        Dim lat_r As Double
        Dim lat_deg As Double
        Dim lat_chn As String
        lat_r = Val(lat)
        lat_deg = lat_r * 180 / 200
        lat_chn = Str$(lat_deg)

        Return lat_chn
    End Function
    Public Function Conv_Lng_Chn(ByVal lng As String) As String
        Dim lng_chn As String
        Dim lng_r As Double
        Dim lng_deg As Double
        lng_r = Val(lng)
        ' Offset is added before scaling, so the grads value is shifted before it becomes degrees.
        lng_deg = (lng_r + Offset) * 180 / 200
        lng_chn = Str$(lng_deg)
        Return lng_chn
    End Function
    ''' <summary>
    ''' 100 grads (a quarter turn) gives 90 degrees.
    ''' </summary>
    Public Function Conv_Lat(ByVal lat As Double) As Double
        Conv_Lat = lat * 180 / 200
    End Function
    Public Function Conv_Lng(ByVal lng As Double) As Double
        Conv_Lng = (lng + Offset) * 180 / 200
    End Function

    ''' <summary>
    ''' Opens the Géoportail map centred on the boxes, as "c=longitude,latitude". Zoom and layer
    ''' parameters are only appended when a latitude is present.
    ''' </summary>
    Private Sub CarteGeoportail()
        Dim lat As String
        Dim lng As String
        Dim Zoom As String
        Dim url_geoportail As String
        On Error GoTo TCarteGeoportail

        url_geoportail = "https://www.geoportail.gouv.fr/carte?c"

        If Val(Text1(0).Text) = 0 Then
            url_geoportail = "https://www.geoportail.gouv.fr/carte?c1.2632771507873533,45.83549696862253&z=0.000010728836056182225&l=GEOGRAPHICALGRIDSYSTEMS.MAPS.3D$GEOPORTAIL:OGC:WMTS@aggregate(1)&permalink=yes"""
        End If
        Zoom = "0.00000735680779678839"

        url_geoportail = "https://www.geoportail.gouv.fr/carte?c="
        If Text1(0).Text <> "" Then
            ' CvDecUS is applied before and after the grads conversion, so the URL always gets the
            ' US decimal form that the services expect.
            lng = CvDecUS(Text1(0).Text)
            If CoordEnGradesToolStripMenuItem.Checked Then
                lng = CvDecUS(Conv_Lng(Val(lng)))
            End If
            url_geoportail = url_geoportail & lng
        End If
        If Text1(1).Text <> "" Then
            lat = CvDecUS(Text1(1).Text)
            If CoordEnGradesToolStripMenuItem.Checked Then
                lat = CvDecUS(Conv_Lat(Val(lat)))
            End If
            url_geoportail = url_geoportail & "," & lat & "&z=" & Zoom & "&l0=ORTHOIMAGERY.ORTHOPHOTOS::GEOPORTAIL:OGC:WMTS(0)&l1=GEOGRAPHICALGRIDSYSTEMS.PLANIGN::GEOPORTAIL:OGC:WMTS(0)&l2=GEOGRAPHICALGRIDSYSTEMS.MAPS::GEOPORTAIL:OGC:WMTS(1)&permalink=yes"
        End If
        ' When the web is not marked available, the URL is not opened; testWebOK is called
        ' instead.
        If WebOK Then
            AppelWeb(url_geoportail)
        Else
            testWebOK()
        End If
TCarteGeoportail:
    End Sub

    ''' <summary>
    ''' Builds a Google Maps query with the latitude first and the longitude second, joined by
    ''' "%2C", the URL-encoded comma. An empty longitude box opens a fixed default view.
    ''' </summary>
    Private Sub CarteGoogleMap()
        Dim lat As String
        Dim lng As String
        Dim url_googlemap As String

        On Error GoTo TCarteGoogleMap

        url_googlemap = "http://maps.google.com/maps?q="
        If Text1(0).Text = "" Then
            url_googlemap = "https://maps.google.com/maps?q=limoges&hl=fr&ll=45.835497,1.262054&spn=0.327703,0.480652&sll=37.0625,-95.677068&sspn=47.349227,61.523437&hnear=Limoges,+Haute-Vienne,+Limousin,+France&t=m&z=11"
        Else
            If Text1(1).Text <> "" Then
                lat = CvDecUS(Text1(1).Text)
                If CoordEnGradesToolStripMenuItem.Checked Then
                    lat = CvDecUS(Conv_Lat(Val(lat)))
                End If
                url_googlemap = url_googlemap & lat & "%2C"
            End If
            If Text1(0).Text <> "" Then
                lng = CvDecUS(Text1(0).Text)
                If CoordEnGradesToolStripMenuItem.Checked Then
                    lng = CvDecUS(Conv_Lng(Val(lng)))
                End If
                url_googlemap = url_googlemap & lng
            End If
        End If
        If WebOK Then
            AppelWeb(url_googlemap)
        Else
            testWebOK()
        End If
TCarteGoogleMap:
    End Sub

    ''' <summary>
    ''' Builds an OpenStreetMap link at zoom 16. An empty longitude box opens a fixed default view
    ''' at zoom 15.
    ''' </summary>
    Private Sub CarteOpenStreetmap()
        Dim lat, lng As String
        Dim url_openstreetmap As String

        On Error GoTo TCarteOpenStreetmap

        lng = ""
        lat = ""
        url_openstreetmap = "http://www.openstreetmap.org/#map=16/"
        If Text1(0).Text = "" Then
            url_openstreetmap = "http://www.openstreetmap.org/#map=15/45.8039/1.3994"
        Else
            If Text1(0).Text <> "" Then
                lng = CvDecUS(Text1(0).Text)
                If CoordEnGradesToolStripMenuItem.Checked Then lng = CvDecUS(Conv_Lng(Val(lng)))
            End If
            If Text1(1).Text <> "" Then
                lat = (CvDecUS(Text1(1).Text))
                If CoordEnGradesToolStripMenuItem.Checked Then lat = CvDecUS(Conv_Lat(Val(lat)))
            End If
            ' The OSM path is zoom/lat/lng.
            url_openstreetmap = url_openstreetmap & lat & "/" & lng
        End If

        If WebOK Then
            AppelWeb(url_openstreetmap)
        Else
            testWebOK()
        End If
TCarteOpenStreetmap:
    End Sub

    Private Function IsConnected() As Boolean
        ' Only reports whether a network interface is up, not whether the web sites can be
        ' reached.
        IsConnected = System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function
    Public Sub Tst_Web()
        If IsConnected() Then
            MessageBox.Show("connecté", Application.ProductName)
        Else
            MessageBox.Show("non connecté", Application.ProductName)
        End If
    End Sub

    Public Sub StartProcess(ByVal sFile As String, Optional ByVal sParameters As String = "")
        ' Hands the file to the shell's "open" verb with no owner window, so the program
        ' associated with it runs in a normal window.
        ShellExecute(0, "open", sFile, sParameters, "", SW_SHOWNORMAL)
    End Sub

    ''' <summary>
    ''' Shows a message panel centred horizontally on the form for delai seconds. couleur is an OLE
    ''' colour value.
    ''' </summary>
    Public Sub flash(ByRef couleur As Double, ByRef chn As String, ByRef delai As Double)
        Dim deb_temps As Date
        Dim fin_temps As Date

        FraFlash.BackColor = ColorTranslator.FromOle(couleur)
        LblflashX.BackColor = Color.White
        LblflashX.ForeColor = Color.Black
        FraFlash.Text = ""
        FraFlash.Height = 48
        ' The width grows with the text. For example 10 characters give 23*10+30 = 260 pixels, and
        ' the label inside is 240.
        FraFlash.Width = 23 * chn.Length + 30
        FraFlash.Left = (Me.Width / 2) - 0.5 * FraFlash.Width
        FraFlash.Top = (Me.Height / 2)
        FraFlash.Visible = True
        LblflashX.Width = FraFlash.Width - 20
        LblflashX.Text = chn

        deb_temps = DateTime.Now
        fin_temps = deb_temps.AddSeconds(delai)
        ' A busy wait. DoEvents keeps the form repainting and responding to input until the
        ' deadline passes.
        While (DateTime.Now < fin_temps)
            FraFlash.Visible = True
            Application.DoEvents()
        End While


        FraFlash.Visible = False
    End Sub

    Public Sub DecodeGeoportail()
        ' collage des infos du presses paier (format long lat )
        ' attention sparateur decimal en Google US
        Dim i As Integer
        Dim ligne As String
        Dim tbl() As String
        Dim [long] As Double
        Dim lat As Double

        ' Any failure, such as a clipboard without a comma or an unreachable geocoding service,
        ' ends in a beep with the boxes left as they are at that point.
        On Error GoTo ERR_dex
        ' The coordinate boxes are cleared first, so a failed paste does not leave an old position
        ' next to new data.
        For i = 0 To 1
            Text1(i).Text = ""
        Next

        ligne = My.Computer.Clipboard.GetText()
        ' An empty clipboard leaves quietly, without a beep.
        If Trim(ligne) = "" Then GoTo Tdexode
        tbl = ligne.Split(",")
        lat = Val(tbl(0))
        ligne = tbl(1)
        ' Only the text before the first line feed counts. For example "45.5,1.25" followed by a
        ' newline gives a latitude of 45.5 and a longitude of 1.25.
        tbl = ligne.Split(vbLf)

        [long] = Val(tbl(0))
        Text1(0).Text = CvDecUS([long])
        ' The first comma field goes to the latitude box and the text up to the line feed goes to
        ' the longitude box.
        Text1(1).Text = CvDecUS(lat) 'Prend en compte La valeur séparateur en geoportail lat ; long
        DecodeGeoInv("http://maps.googleapis.com/maps/api/geocode/xml?latlng=" + Text1(1).Text + "," + Text1(0).Text + "&sensor=false")

Tdexode:
        Exit Sub

ERR_dex:
        System.Media.SystemSounds.Beep.Play()
    End Sub

    ''' <summary>
    ''' Reads "a,b,address" from the clipboard. When CheckBox2 is checked the first field is the
    ''' longitude; otherwise it is the latitude.
    ''' </summary>
    Public Sub DecodeASC()
        Dim Coordonnees As String = ""
        Dim iii As Integer
        Dim ligne() As String

        On Error GoTo TDexode
        For iii = 0 To 1
            Text1(iii).Text = ""
        Next

        Coordonnees = My.Computer.Clipboard.GetText()
        ligne = Coordonnees.Split(",")

        For Each elem As String In ligne
            ' Echoes each field to the console output.
            Console.WriteLine(elem)

        Next
        If CheckBox2.Checked Then
            Text1(0).Text = Trim(ligne(0))
            Text1(1).Text = Trim(ligne(1))
        Else
            Text1(0).Text = Trim(ligne(1))
            Text1(1).Text = Trim(ligne(0))
        End If
        ' The address box is cleared before ligne(2) is read. Clipboard text with only two fields
        ' therefore leaves it empty, and the index error jumps to TDexode.
        _Text1_2.Text = ""
        If Trim(ligne(2)) <> "" Then
            _Text1_2.Text = Trim(ligne(2))
        End If

TDexode:
        Exit Sub

    End Sub
    Public Sub DecodeGoogleMap()
        ' collage des infos du presses paier (format long lat )
        ' attention sparateur decimal en Google US

        Dim i As Integer
        Dim ligne As String = ""
        Dim tbl() As String
        Dim lat As Double

        On Error GoTo ERR_dex
        For i = 0 To 1
            Text1(i).Text = ""
        Next
        ligne = My.Computer.Clipboard.GetText()
        tbl = ligne.Split("@")
        ' Clipboard text without an "@" has no tbl(1), so the beep handler runs.
        ligne = tbl(1)
        tbl = ligne.Split(",")
        lat = Val(tbl(0))
        Text1(1).Text = CvDecUS(lat) 'recuperation de la lat : avant premire virgule
        Text1(0).Text = CvDecUS(Val(tbl(1))) 'recuperation du long : apres premire virgule
        DecodeGeoInv("http://maps.googleapis.com/maps/api/geocode/xml?latlng=" + Text1(1).Text + "," + Text1(0).Text + "&sensor=false")

        Exit Sub

ERR_dex:
        System.Media.SystemSounds.Beep.Play()
    End Sub

    ''' <summary>
    ''' Expects a "scheme:lat,lng?…" form. For example "geo:45.5,1.25?z=16" gives a latitude of 45.5
    ''' and a longitude of 1.25. Any parsing error leaves without a message.
    ''' </summary>
    Public Sub DecodeOpenStreetmap()
        ' collage des infos du presses paier (format long lat )
        ' attention sparateur decimal en Google US
        Dim i As Integer
        Dim coord, lat, lng As String
        Dim tbl() As String

        On Error GoTo TDexode
        For i = 0 To 1
            Text1(i).Text = ""
        Next

        coord = My.Computer.Clipboard.GetText()
        If Trim(coord) = "" Then GoTo TDexode

        tbl = coord.Split(":")
        coord = tbl(1)
        tbl = coord.Split(",")
        Text1(1).Text = CvDecUS(Val(tbl(0)))
        coord = tbl(1)
        tbl = coord.Split("?")
        Text1(0).Text = CvDecUS(Val(tbl(0)))
        DecodeGeoInv("http://maps.googleapis.com/maps/api/geocode/xml?latlng=" + Text1(1).Text + "," + Text1(0).Text + "&sensor=false")

TDexode:
        Exit Sub
    End Sub
    ''' <summary>
    ''' Rebuilds the nine grid columns from the header string for the current mode, so TEntetes must
    ''' hold at least nine fields separated by ";".
    ''' </summary>
    Private Sub creation_Entetes()
        Dim Entetes() As String
        Dim TW1 As Integer
        TEntetes = ChnEnteteMyco
        If Option1(0).Checked = False Then TEntetes = ChnEntetePOI
        TW1 = Me.ListView2.Width

        Entetes = TEntetes.Split(";")
        With Me.ListView2
            .Columns.Clear()
            ' Widths are fractions of the grid width. For a width of 600 the columns are 50, 50,
            ' 120, 54, 120, 100, 40 and 40, and the last one is a fixed 40.
            .Columns.Add(Entetes(0), TW1 \ 12)
            .Columns.Add(Entetes(1), TW1 \ 12)
            .Columns.Add(Entetes(2), TW1 \ 5)
            .Columns.Add(Entetes(3), TW1 \ 11)
            .Columns.Add(Entetes(4), TW1 \ 5)
            .Columns.Add(Entetes(5), TW1 \ 6)
            .Columns.Add(Entetes(6), TW1 \ 15)
            .Columns.Add(Entetes(7), TW1 \ 15)
            .Columns.Add(Entetes(8), 40)
        End With
        ' The edit labels for fields 4 to 8 follow the same headers, so Frame6 shows matching
        ' captions.
        Label2(4).Text = Entetes(4)
        Label2(5).Text = Entetes(5)
        Label2(6).Text = Entetes(6)
        Label2(7).Text = Entetes(7)
        Label2(8).Text = Entetes(8)
    End Sub
    ''' <summary>
    ''' Loads Frame6 from the box itself rather than from chn, turning the stored "\" back into line
    ''' breaks. For index 3, the date, the caption and the editor text are left as they were.
    ''' </summary>
    Private Sub Edite_texte(ByRef chn As String, ByRef Index As Integer)
        Dim t_chn As String
        t_chn = Me.Text1(Index).Text()
        substitue(t_chn, "\", CR)
        Select Case Index
            Case 0, 1, 2, 4, 5, 6, 7, 8
                Me.Frame6.Text = Me.Label2(Index).Text
                Me.Text3.Text = t_chn
        End Select
    End Sub

    ''' <summary>
    ''' Sets the group box caption and bounds. Note the argument order: width, height, left, top.
    ''' </summary>
    Public Sub RedimFrame1(ByRef f As System.Windows.Forms.GroupBox, ByRef nom As String, ByRef w As Integer, ByRef h As Integer, ByRef l As Integer, ByRef t As Integer)
        f.Text = nom
        f.Top = t
        f.Width = w
        f.Left = l
        f.Height = h
    End Sub

    Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged
        ' Skipped while the designer is building the form, so the colours are reset only by real
        ' edits.
        If Me.isInitializingComponent Then Exit Sub
        RAZ_Couleur()
    End Sub

    ''' <summary>
    ''' Splits the clipboard on any line-break style and passes each line through decode_poi_Warner.
    ''' Each accepted line becomes a ten-column grid row and advances LigneActive.
    ''' </summary>
    Private Sub decode_pressePapier()
        Dim long_tbl As Integer
        Dim tbl(9) As String
        Dim tbl_ligne() As String
        Dim l As String
        Dim item As System.Windows.Forms.ListViewItem
        Dim ligne As String = My.Computer.Clipboard.GetText()

        ' decodage principal suivant le format de saisie demande

        tbl_ligne = ligne.Split(New String() {ControlChars.CrLf, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.None)
        For Each l In tbl_ligne
            decode_poi_Warner(l, tbl, long_tbl)
            ' Une ligne rejetée (err = 1, comme la dernière ligne vide) n'ajoute rien
            If long_tbl <> 0 Then Continue For
            item = ListView2.Items.Add(tbl(0))
            item.SubItems.Add(tbl(1))
            item.SubItems.Add(tbl(2))
            item.SubItems.Add(tbl(3))
            item.SubItems.Add(tbl(4))
            item.SubItems.Add(tbl(5))
            item.SubItems.Add(tbl(6))
            item.SubItems.Add(tbl(7))
            item.SubItems.Add(tbl(8))
            item.SubItems.Add(tbl(9))
            item = Nothing
            LigneActive = LigneActive + 1
        Next
    End Sub

    ''' <summary>
    ''' Parses "f0,f1,Xname(dd.mm.yy time duration)X" into tbl(0) to tbl(5) and clears tbl(6) to
    ''' tbl(9). err is 0 on success and 1 on any parsing error.
    ''' </summary>
    Private Sub decode_poi_Warner(ByRef ligne As String, ByRef tbl() As String, ByRef err As Integer)
        Dim s As String = ""
        Dim s1 As String = ""
        Dim t_split() As String
        On Error GoTo Derr
        s = ","
        ' Decodage ligne frequence
        t_split = ligne.Split(CChar(s))
        tbl(0) = Trim(t_split(0))
        tbl(1) = Trim(t_split(1))

        ' Drops the first character and the last two characters of the third field. For example a
        ' quoted "Foo(01.02.15 10:30 12)" becomes Foo(01.02.15 10:30 12.
        s1 = Mid(t_split(2), 2, t_split(2).Length - 3)

        s = "("
        t_split = s1.Split(CChar(s))
        tbl(2) = t_split(0)
        s1 = t_split(1)

        ' zone date heure duree
        s = " "
        ' From "01.02.15 10:30 12" this gives the date 01/02/2015, the time 10:30 and the duration
        ' 12.
        t_split = s1.Split(CChar(s))
        tbl(3) = RecodeDate(t_split(0))
        tbl(4) = t_split(1)
        tbl(5) = t_split(2)

        tbl(6) = ""
        tbl(7) = ""
        tbl(8) = ""
        tbl(9) = ""

        err = 0
        Exit Sub

Derr:
        err = 1
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the comma fields 4 and 3 of a line into tbl(0) and tbl(1) through CvDec. On error tbl
    ''' is left partly filled and err is not set.
    ''' </summary>
    Private Sub decode_OZI_WPT(ByRef ligne As String, ByRef tbl() As String, ByRef err As Integer)
        Dim s As String = ""
        Dim t_split() As String
        On Error GoTo Derr
        s = ","
        t_split = ligne.Split(CChar(s))
        tbl(0) = CvDec(t_split(4))
        tbl(1) = CvDec(t_split(3))
        Exit Sub

Derr:
    End Sub

    ''' <summary>
    ''' Same field mapping as decode_OZI_WPT.
    ''' </summary>
    Private Sub decode_OZI_PNT(ByRef ligne As String, ByRef tbl() As String, ByRef err As Integer)
        Dim s As String = ""
        Dim t_split() As String
        On Error GoTo Derr
        s = ","
        t_split = ligne.Split(CChar(s))
        tbl(0) = CvDec(t_split(4))
        tbl(1) = CvDec(t_split(3))
        Exit Sub

Derr:
    End Sub
    Private Function RecodeDate(ByVal date0 As String) As String
        Dim d() As String
        Dim AA As String
        ' entree jj.mm.aaaa ==> jj/mm/aaaa
        d = date0.Split(".")
        ' Two-digit years below 50 are put in the 2000s and the rest in the 1900s. For example
        ' "12.03.49" becomes 12/03/2049 and "12.03.50" becomes 12/03/1950.
        If Val(d(2)) < 50 Then
            AA = d(0) & "/" & d(1) & "/20" & d(2)
        Else
            AA = d(0) & "/" & d(1) & "/19" & d(2)
        End If
        RecodeDate = AA
    End Function
    ''' <summary>
    ''' Measures the distance from the reference point RefLat/RefLon to the position in the boxes.
    ''' Each point carries both its decimal degrees and the converted values that DistGeodes uses.
    ''' </summary>
    Public Sub appel_distance()
        ' calcul de la distance entre le pt courant et REF
        Dim d As Double
        Dim A, B As Pt_GEOGRAPHIQUE
        B.LatDegDD = RefLat
        B.LonDegDD = RefLon
        A.LatDegDD = Val(Text1(1).Text) ' sept 2012 : suppression de la multiplication par 60 V1.2
        A.LonDegDD = Val(Text1(0).Text)
        B.Lat = dtR(B.LatDegDD)
        B.Lon = dtR(B.LonDegDD)
        A.Lat = dtR(A.LatDegDD)
        A.Lon = dtR(A.LonDegDD)
        d = DistGeodes(B, A)
        ' One decimal place, so for example 12.345 is shown as "12.3 km".
        Text5.Text = Format(d, "0.0") & " km"
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Text1(3).Text = MonthCalendar1.SelectionRange.Start
        Command4.Text = "date correcte"
        Command4.Focus()
    End Sub

    Private Sub EffacerLaGrilleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EffacerLaGrilleToolStripMenuItem.Click
        Dim r As Integer
        ' Only OK clears the grid and resets the row counter and the status label; Cancel changes
        ' nothing.
        r = MsgBox("la grille va être effacée : confirmer ", MsgBoxStyle.OkCancel)
        Select Case r
            Case MsgBoxResult.Ok
                Me.ListView2.Items.Clear()
                LigneActive = 0
                Me.Label7.Text = " "
        End Select
    End Sub
    ''' <summary>
    ''' Downloads the service's XML reply and copies the text between the first pair of
    ''' formatted_address tags into the address box. There is no error handler here, so a failure
    ''' goes up to the caller's handler.
    ''' </summary>
    Public Sub DecodeGeoInv(ByVal Cible As String)
        Const ADRESSE_DB As String = "<formatted_address>"
        Const ADRESSE_FIN As String = "</formatted_address>"
        Dim positionDB As Integer
        Dim Data As String
        Dim Reader As System.IO.StreamReader
        Dim MyWebClientGET As System.Net.WebClient
        Dim Stream As System.IO.Stream
        Dim Balise As String
        Dim Adresse As String

        MyWebClientGET = New System.Net.WebClient
        Stream = MyWebClientGET.OpenRead(Cible)
        Reader = New System.IO.StreamReader(Stream)
        Data = Reader.ReadToEnd
        Balise = ADRESSE_DB
        positionDB = InStr(Data, Balise)
        ' When the opening tag is missing, InStr gives 0 and the search restarts near the
        ' beginning of the reply. The closing-tag test below then decides the result.
        Adresse = Mid(Data, positionDB + Len(Balise))
        Balise = ADRESSE_FIN
        positionDB = InStr(Adresse, Balise)
        If positionDB > 0 Then
            Adresse = Mid(Adresse, 1, positionDB - 1)
            Me._Text1_2.Text = Adresse
        Else
            Me._Text1_2.Text = ""
        End If
        ' Closing the stream also releases the reader that wraps it.
        Stream.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' The two menu items act as a pair: each click checks one, unchecks the other and sets
    ''' FlagSuffix to match.
    ''' </summary>
    Private Sub SansToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SansToolStripMenuItem.Click
        Me.AvecToolStripMenuItem.Checked = False
        Me.SansToolStripMenuItem.Checked = True
        FlagSuffix = False
    End Sub

    Private Sub AvecToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvecToolStripMenuItem.Click
        Me.AvecToolStripMenuItem.Checked = True
        Me.SansToolStripMenuItem.Checked = False
        FlagSuffix = True
    End Sub

End Class

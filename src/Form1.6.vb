Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time a fresh Form1 is shown. The header step sits between the two setup stages,
    ''' with Init before it and Init_2 after it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
        ' Sans clé MODE (premier lancement), les en-têtes du mode restent à créer
        creation_Entetes()
        Init_2()
    End Sub

    Private Sub testWebOK()
        ' Refreshes WebOK, which ConvertMenu_Click checks before opening a page. When there is no
        ' connection, the only feedback is a red flash.
        WebOK = IsConnected()
        If Not WebOK Then flash(ColorTranslator.ToOle(Color.Red), "Pas de connexion réseau", 1.5)
    End Sub

    Private Sub AppelWeb(ByVal url As String)
        StartProcess(url)
    End Sub

    ''' <summary>
    ''' Sets every row's text colour back to the list's own colour. This undoes the per-row
    ''' highlight that a search leaves, which is BlueViolet in the tests.
    ''' </summary>
    Private Sub RAZ_Couleur()
        For Each item As ListViewItem In ListView2.Items
            item.ForeColor = ListView2.ForeColor
        Next
    End Sub

    ' Écrit les clés que lit IniCharge ; les en-têtes avant MODE, qui les utilise
    Private Sub IniSauve()
        ' Closing file number 1 first frees it if it is still open, because FileOpen on a number
        ' in use throws. Output mode truncates the ini, so every key is rewritten each time.
        FileClose(1)
        FileOpen(1, FicIni, OpenMode.Output)
        PrintLine(1, "FICDEFAUT=" & FicDefaut)
        PrintLine(1, "REPDEFAUT=" & RepDefaut)
        PrintLine(1, "ENTETESMYCO=" & ChnEnteteMyco)
        PrintLine(1, "ENTETESPOI=" & ChnEntetePOI)
        PrintLine(1, "MODE=" & FMode)
        PrintLine(1, "SUFFBOT=" & SuffBot)
        PrintLine(1, "SUFFPOI=" & SuffPOI)
        PrintLine(1, "SUFFIXE=" & FlagSuffix)
        FileClose(1)
    End Sub

    Private Sub listview2_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ListView2.Click
        ' With no selection, the fields and the active row stay as they were.
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem = ListView2.SelectedItems(0)
        For h As Integer = 0 To 8
            ' When a row has fewer than nine cells, the remaining fields are blanked instead of
            ' keeping their old text.
            Text1(h).Text = If(h < item.SubItems.Count, item.SubItems(h).Text, "")
        Next
        ' LigneActive is 1-based, and 0 means there is no active row. Command1_Click converts it
        ' back with LigneActive - 1.
        LigneActive = item.Index + 1
        Label7.Text = "ligne " & LigneActive
    End Sub

    ' Export poiWarner : longitude,latitude,"lieudit(jj.mm.aa c4 c5)", relu par decode_poi_Warner
    Public Sub ListeSauveASC(ByVal nomfic As String)
        Dim d() As String
        If nomfic = "" Then flash(ColorTranslator.ToOle(Color.Yellow), "Aucun fichier courant", 2) : Exit Sub
        ' Strips the extension and adds the mode's suffix when the suffix option is on. For
        ' example, mesStations.csv with suffix Flore in mode 0 gives mesStations.Flore.asc, and
        ' without a suffix it gives mesStations.asc.
        Dim nomASC As String = System.IO.Path.ChangeExtension(nomfic, Nothing)
        If FlagSuffix Then nomASC &= "." & If(FMode = 0, SuffBot, SuffPOI)
        nomASC &= ".asc"
        FileClose(2)
        FileOpen(2, nomASC, OpenMode.Output)
        For Each item As ListViewItem In ListView2.Items
            ' Column 3 is expected in dd/mm/yyyy form. For example, 15/12/2026 splits into 15, 12
            ' and 2026 and is written 15.12.26, keeping only the last two digits of the year.
            ' Columns 4 and 5 follow inside the parentheses, and columns from 6 on are not
            ' exported.
            d = item.SubItems(3).Text.Split("/")
            PrintLine(2, item.SubItems(0).Text & "," & item.SubItems(1).Text & ",""" & item.SubItems(2).Text & "(" _
                      & d(0) & "." & d(1) & "." & Microsoft.VisualBasic.Right(d(2), 2) & " " & item.SubItems(4).Text & " " & item.SubItems(5).Text & ")""")
        Next
        FileClose(2)
        flash(ColorTranslator.ToOle(Color.Yellow), "Export : " & nomASC, 2)
    End Sub

    Private Sub mnfic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _mnfic_2.Click, _mnfic_3.Click, _mnfic_4.Click, _mnfic_5.Click, _mnfic_6.Click, _mnfic_8.Click, _mnfic_9.Click, _mnfic_12.Click, _mnfic_15.Click
        ' One handler serves all these menu items, and the sender's position in the mnfic array
        ' picks the action.
        Dim Index As Integer = Array.IndexOf(Me.mnfic, eventSender)
        Select Case Index
            Case 2 ' Charger
                If Ouvre() Then FichierCharge(CMDialog1Open.FileName)
            Case 3 ' Sauver
                ' Saves to FicActuel. Case 5 disables this item when the current file is cleared,
                ' and FichierCharge enables it again.
                ListeSauve(FicActuel)
            Case 4 ' Sauver sous ...
                CMDialog1Save.Filter = "fichiers ;|*.csv;*.txt|tous|*.*"
                If CMDialog1Save.ShowDialog() = DialogResult.OK Then ListeSauve(CMDialog1Save.FileName)
            Case 5 ' Nouvelle liste
                ' A new list empties the grid and the fields, forgets the current file and
                ' disables Save, since there is no file to save to.
                ListView2.Items.Clear()
                For h As Integer = 0 To 8 : Text1(h).Text = "" : Next
                LigneActive = 0
                Label7.Text = " "
                FicActuel = ""
                Label4.Text = "fichier : "
                mnfic(3).Enabled = False
            Case 6 ' Concaténer
                If Ouvre() Then FichierConcatene(CMDialog1Open.FileName)
            Case 8 ' Import POI presse papier
                decode_pressePapier()
            Case 15 ' Quitter
                Close()
        End Select
    End Sub

    Private Function Ouvre() As Boolean
        CMDialog1Open.Filter = "fichiers ;|*.csv;*.txt|tous|*.*"
        ' When RepDefaut is empty, the dialog starts in its own default folder.
        If RepDefaut <> "" Then CMDialog1Open.InitialDirectory = RepDefaut
        Return CMDialog1Open.ShowDialog() = DialogResult.OK
    End Function

    ' Charger : la ligne d'en-tête du fichier n'est pas une ligne de données
    Public Sub FichierCharge(ByVal nomfic As String)
        ListeCharge(nomfic)
        ' An empty file loads no row, so nothing is removed. Save is still enabled afterwards.
        If ListView2.Items.Count > 0 Then ListView2.Items.RemoveAt(0)
        mnfic(3).Enabled = True
    End Sub

    Public Sub FichierConcatene(ByVal nomfic As String)
        ' n is the first index the appended file's rows take. The row removed at n is therefore
        ' its header, and the existing rows keep their places. An empty file adds no row, so
        ' nothing is removed.
        Dim n As Integer = ListView2.Items.Count
        ListeConcatene(nomfic)
        If ListView2.Items.Count > n Then ListView2.Items.RemoveAt(n)
    End Sub

    ' Écrit ce que relit ListeCharge : l'en-tête du mode puis une ligne par ligne de la grille
    Public Sub ListeSauve(ByVal nomfic As String)
        FileClose(2)
        FileOpen(2, nomfic, OpenMode.Output)
        ' TEntetes is written first because both loaders drop the first line they read.
        PrintLine(2, TEntetes)
        For Each item As ListViewItem In ListView2.Items
            ' Cells are joined with ; in column order, so each row gives as many fields as it has
            ' subitems.
            PrintLine(2, String.Join(";", item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text)))
        Next
        FileClose(2)
        ' The saved name becomes the current file, shown in Label4 and the title bar, and Save is
        ' enabled for it.
        FicActuel = nomfic
        Label4.Text = "fichier : " & FicActuel
        Text = nomfic
        mnfic(3).Enabled = True
    End Sub

    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command7_0.Click, _Command7_1.Click
        ' Index 0 accepts the edited suffixes and index 1 cancels. Both then rewrite the boxes
        ' from the stored values, so a cancel restores them. Leading dots are trimmed: .Flore is
        ' stored as Flore and shown again as .Flore.
        Dim Index As Integer = Array.IndexOf(Me.Command7, eventSender)
        If Index = 0 Then
            SuffBot = Text2(0).Text.TrimStart("."c)
            SuffPOI = Text2(1).Text.TrimStart("."c)
        End If
        Text2(0).Text = "." & SuffBot
        Text2(1).Text = "." & SuffPOI
        Frame5.Visible = False
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command1_0.Click, _Command1_1.Click, _Command1_2.Click, _Command1_3.Click
        Dim Index As Integer = Array.IndexOf(Me.Command1, eventSender)
        Dim item As ListViewItem
        ' Modify (1) and delete (3) need an active row within the list. Clearing the fields (0)
        ' and adding a row (2) do not.
        If (Index = 1 Or Index = 3) And (LigneActive < 1 Or LigneActive > ListView2.Items.Count) Then
            flash(ColorTranslator.ToOle(Color.Green), "Aucune ligne active", 1.5) : Exit Sub
        End If
        Select Case Index
            Case 0 ' effacer les champs
                For h As Integer = 0 To 8 : Text1(h).Text = "" : Next
            Case 1 ' modifier les données de la ligne
                item = ListView2.Items(LigneActive - 1)
                For h As Integer = 0 To 8
                    ' Missing cells are appended, so after this step the row holds at least nine
                    ' cells.
                    If h < item.SubItems.Count Then item.SubItems(h).Text = Text1(h).Text Else item.SubItems.Add(Text1(h).Text)
                Next
            Case 2 ' valider comme nouvelle ligne
                ' The new row goes at the end and becomes active. With two rows already present it
                ' gets index 2 and is shown as ligne 3.
                item = ListView2.Items.Add(Text1(0).Text)
                For h As Integer = 1 To 8 : item.SubItems.Add(Text1(h).Text) : Next
                LigneActive = item.Index + 1
                Label7.Text = "ligne " & LigneActive
            Case 3 ' effacer la ligne active
                ' After the removal the rows below move up, so no row is left active.
                ListView2.Items.RemoveAt(LigneActive - 1)
                LigneActive = 0
                Label7.Text = " "
        End Select
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        ' Toggles the calendar. Hiding it also resets the button caption.
        If MonthCalendar1.Visible Then
            MonthCalendar1.Visible = False
            Command4.Text = "Changer la date"
        Else
            MonthCalendar1.Visible = True
            MonthCalendar1.BringToFront()
        End If
    End Sub

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command6_0.Click
        Chercher(0)
    End Sub

    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command10_0.Click, _Command10_1.Click
        Select Case Array.IndexOf(Me.Command10, eventSender)
            Case 0 ' Valide Origine
                ' Both coordinates must be non-blank; otherwise the origin keeps its previous
                ' value.
                If Text1(0).Text.Trim = "" Or Text1(1).Text.Trim = "" Then flash(ColorTranslator.ToOle(Color.Green), "Coordonnées non définies", 1.5) : Exit Sub
                ' CvDecUS turns a comma into a dot, so Val, which only reads dots, parses 45,8336
                ' as 45.8336. The origin labels then show the values with dots.
                RefLon = Val(CvDecUS(Text1(0).Text))
                RefLat = Val(CvDecUS(Text1(1).Text))
                Label5(0).Text = CvDecUS(RefLon)
                Label5(1).Text = CvDecUS(RefLat)
            Case 1 ' dist/ Origine
                appel_distance()
        End Select
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command3_0.Click, _Command3_1.Click
        Select Case Array.IndexOf(Me.Command3, eventSender)
            Case 0
                DecodeGoogleMap()
            Case 1
                DecodeGeoportail()
        End Select
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command2_0.Click, _Command2_1.Click
        Select Case Array.IndexOf(Me.Command2, eventSender)
            Case 0
                CarteGoogleMap()
            Case 1
                CarteGeoportail()
        End Select
    End Sub

    Private Sub ConvertMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _ConvertMenu_1.Click
        ' The page opens only if the last connection test succeeded. Otherwise this click only
        ' retests the connection, and a later click can open the page.
        If WebOK Then
            AppelWeb("http://geofree.fr/gf/coordinateConv.asp")
        Else
            testWebOK()
        End If
    End Sub

End Class

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
        ' Sans clé MODE (premier lancement), les en-têtes du mode restent à créer
        creation_Entetes()
        Init_2()
    End Sub

    Private Sub testWebOK()
        WebOK = IsConnected()
        If Not WebOK Then flash(ColorTranslator.ToOle(Color.Red), "Pas de connexion réseau", 1.5)
    End Sub

    Private Sub AppelWeb(ByVal url As String)
        ShellExecute(0, "open", url, "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub RAZ_Couleur()
        For Each item As ListViewItem In ListView2.Items
            item.ForeColor = ListView2.ForeColor
        Next
    End Sub

    ' Écrit les clés que lit IniCharge ; les en-têtes avant MODE, qui les utilise
    Private Sub IniSauve()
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
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem = ListView2.SelectedItems(0)
        For h As Integer = 0 To 8
            Text1(h).Text = If(h < item.SubItems.Count, item.SubItems(h).Text, "")
        Next
        LigneActive = item.Index + 1
        Label7.Text = "ligne " & LigneActive
    End Sub

    ' Export poiWarner : longitude,latitude,"lieudit(jj.mm.aa c4 c5)", relu par decode_poi_Warner
    Public Sub ListeSauveASC(ByVal nomfic As String)
        Dim d() As String
        If nomfic = "" Then flash(ColorTranslator.ToOle(Color.Yellow), "Aucun fichier courant", 2) : Exit Sub
        Dim nomASC As String = System.IO.Path.ChangeExtension(nomfic, Nothing)
        If FlagSuffix Then nomASC &= "." & If(FMode = 0, SuffBot, SuffPOI)
        nomASC &= ".asc"
        FileClose(2)
        FileOpen(2, nomASC, OpenMode.Output)
        For Each item As ListViewItem In ListView2.Items
            d = item.SubItems(3).Text.Split("/")
            PrintLine(2, item.SubItems(0).Text & "," & item.SubItems(1).Text & ",""" & item.SubItems(2).Text & "(" _
                      & d(0) & "." & d(1) & "." & Microsoft.VisualBasic.Right(d(2), 2) & " " & item.SubItems(4).Text & " " & item.SubItems(5).Text & ")""")
        Next
        FileClose(2)
        flash(ColorTranslator.ToOle(Color.Yellow), "Export : " & nomASC, 2)
    End Sub

End Class

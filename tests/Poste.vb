Imports System.Reflection

' Drives the program as a user does: the default Form1 that the program starts, its controls by Name
Module Poste
    ''' <summary>
    ''' The default ini: mode 0, no suffix, and mesStations.csv as the list loaded at start.
    ''' </summary>
    Public Const IniDefaut As String = "FICDEFAUT=mesStations.csv" & vbLf & "MODE=0" & vbLf & "SUFFIXE=False" & vbLf
    ''' <summary>
    ''' A header plus two rows of nine cells, Limoges and Paris, which most tests start from.
    ''' </summary>
    Public Const CsvDeux As String = "Longitude;Latitude;Lieudit;date;a;b;c;d;e" & vbLf &
        "1.2611;45.8336;Limoges;15/12/2026;08h30;2h;z1;w1;87" & vbLf &
        "2.3522;48.8566;Paris;14/12/2026;09h00;1h;z2;w2;75" & vbLf

    Public Function Dossier(ByVal nom As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nom)
    End Function

    ' Starts the program anew with this ini and this mesStations.csv (none when Nothing)
    Public Function Demarre(Optional ByVal csv As String = Nothing, Optional ByVal ini As String = IniDefaut) As Form1
        ' Closes any earlier form first, so the next access to the default instance builds a new
        ' Form1. Its Load then runs against the files written below.
        Ferme()
        ' what a new process starts with
        FicActuel = Nothing : ChnCarte = "" : RefLat = 0 : RefLon = 0 : FMode = 0 : FlagSuffix = False
        ' Both files go in the base folder that Dossier points to.
        File.WriteAllText(Dossier("Poi_base.ini"), ini)
        If csv Is Nothing Then File.Delete(Dossier("mesStations.csv")) Else File.WriteAllText(Dossier("mesStations.csv"), csv)
        ' Reading the default instance creates the form. Show raises Load, and DoEvents lets
        ' pending messages run before the test goes on.
        Dim f As Form1 = Global.PoiBaseJscript.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub Ferme()
        If Global.PoiBaseJscript.My.MyProject.Forms.Form1 IsNot Nothing Then Global.PoiBaseJscript.My.MyProject.Forms.Form1.Close()
        ' Clearing the default instance makes the next Demarre build a fresh form instead of
        ' reusing a closed one.
        Global.PoiBaseJscript.My.MyProject.Forms.Form1 = Nothing
    End Sub

    Public Sub Clic(ByVal f As Form1, ByVal nom As String)
        ' Searches nested containers first. A name not found there is looked up in the main menu
        ' tree, and a control that is found must be a Button.
        Dim c() As Control = f.Controls.Find(nom, True)
        If c.Length > 0 Then
            CType(c(0), Button).PerformClick()
        Else
            Menu(f.MainMenu1.Items, nom).PerformClick()
        End If
        Application.DoEvents()
    End Sub

    Private Function Menu(ByVal items As ToolStripItemCollection, ByVal nom As String) As ToolStripItem
        ' Searches depth first through every submenu and returns Nothing when no item has that
        ' name.
        For Each it As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)
            If it.Name = nom Then Return it
            Dim sous As ToolStripItem = Menu(it.DropDownItems, nom)
            If sous IsNot Nothing Then Return sous
        Next
        Return Nothing
    End Function

    ' A user's click on the grid's row n (0-based)
    Public Sub ClicLigne(ByVal f As Form1, ByVal n As Integer)
        f.ListView2.Items(n).Selected = True
        ' ListView has no PerformClick, so the protected OnClick is called through reflection.
        ' This raises Click just as a user's click would, which reaches listview2_Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ListView2, {EventArgs.Empty})
    End Sub

    ' Runs action and answers OK to every modal message it shows; gives back their texts
    Public Function Repond(ByVal action As Action) As List(Of String)
        Dim textes As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread even while a modal dialog runs its own
        ' message loop, so it can close that dialog from inside action.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The list is copied first because closing forms changes OpenForms
                               ' during the loop. Each text comes from a private msgbox_text field
                               ' when the dialog has one, and otherwise from its title.
                               For Each fo As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                                   If TypeOf fo Is Form1 Then Continue For
                                   Dim champ As FieldInfo = fo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   textes.Add(If(champ Is Nothing, fo.Text, CStr(champ.GetValue(fo))))
                                   fo.DialogResult = DialogResult.OK
                                   fo.Close()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is stopped even when action throws.
            t.Stop()
        End Try
        Return textes
    End Function

    Public Function Ligne(ByVal f As Form1, ByVal n As Integer) As String
        Dim s As New List(Of String)
        For Each si As ListViewItem.ListViewSubItem In f.ListView2.Items(n).SubItems
            s.Add(si.Text)
        Next
        Return String.Join(";", s)
    End Function

    ' The pages that the shell stand-in is asked to open while action runs
    Public Function Ouvertures(ByVal action As Action) As String()
        ' The old log is deleted first, so only this action's calls are read. The variable is
        ' cleared afterwards, so later clicks log nothing.
        Dim appels As String = Dossier("shell.log")
        File.Delete(appels)
        Environment.SetEnvironmentVariable("SHELLEXECUTE_LOG", appels)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("SHELLEXECUTE_LOG", Nothing)
        End Try
        ' No log file means no page was opened, so an empty array is returned.
        Return If(File.Exists(appels), File.ReadAllLines(appels), New String() {})
    End Function
End Module

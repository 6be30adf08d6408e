' Fills the form's indexed control arrays from individually declared controls, then sets up
' start-up state. Init sets the title, default file name, header strings and suffixes and clears
' the nine Text1 boxes. It then calls IniCharge, which reads key=value lines from Poi_base.ini in
' the application folder, so file settings override those defaults. Init_2 loads the default list
' file into ListView2, or a placeholder row, and runs the list click handler once. Init reads
' Text1, Text2 and mnfic by index, so the matching Initialize subs must fill those slots first.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Initialize sub sets only the indices it lists; FrmPoiImport(0), for example, is not
    ''' assigned here.
    ''' </summary>
    Sub InitializeFrmPoiImport()
        Me.FrmPoiImport(1) = Me._FrmPoiImport_1
    End Sub

    Sub InitializeLabel1()
        Me.Label1(1) = Me._Label1_1
        Me.Label1(0) = Me._Label1_0
    End Sub

    Sub InitializeOption1()
        Me.Option1(1) = Me._Option1_1
        Me.Option1(0) = Me._Option1_0
    End Sub

    Sub InitializeText2()
        Me.Text2(1) = Me._Text2_1
        Me.Text2(0) = Me._Text2_0
    End Sub

    ''' <summary>
    ''' Slots 0 through 8 are all filled, matching the loop in Init that clears Text1(0) to
    ''' Text1(8).
    ''' </summary>
    Sub InitializeText1()
        Me.Text1(1) = Me._Text1_1
        Me.Text1(0) = Me._Text1_0
        Me.Text1(8) = Me._Text1_8
        Me.Text1(5) = Me._Text1_5
        Me.Text1(4) = Me._Text1_4
        Me.Text1(7) = Me._Text1_7
        Me.Text1(6) = Me._Text1_6
        Me.Text1(2) = Me._Text1_2
        Me.Text1(3) = Me._Text1_3
    End Sub

    ''' <summary>
    ''' Slot 3 is not assigned here, although Text1(3) is.
    ''' </summary>
    Sub InitializeLabel2()
        Me.Label2(1) = Me._Label2_1
        Me.Label2(0) = Me._Label2_0
        Me.Label2(8) = Me._Label2_8
        Me.Label2(5) = Me._Label2_5
        Me.Label2(4) = Me._Label2_4
        Me.Label2(7) = Me._Label2_7
        Me.Label2(6) = Me._Label2_6
        Me.Label2(2) = Me._Label2_2
    End Sub

    Sub InitializeCcLbl()
        Me.CcLbl(0) = Me._CcLbl_0
    End Sub

    Sub InitializeLabel5()
        Me.Label5(0) = Me._Label5_0
        Me.Label5(1) = Me._Label5_1
    End Sub

    Sub InitializeCommand1()
        Me.Command1(3) = Me._Command1_3
        Me.Command1(1) = Me._Command1_1
        Me.Command1(2) = Me._Command1_2
        Me.Command1(0) = Me._Command1_0
    End Sub

    Sub InitializeCommand10()
        Me.Command10(0) = Me._Command10_0
        Me.Command10(1) = Me._Command10_1
    End Sub

    Sub InitializeCommand8()
        Me.Command8(1) = Me._Command8_1
        Me.Command8(0) = Me._Command8_0
    End Sub

    Sub InitializeCommand7()
        Me.Command7(1) = Me._Command7_1
        Me.Command7(0) = Me._Command7_0
    End Sub

    Sub InitializeCommand2()
        Me.Command2(0) = Me._Command2_0
        Me.Command2(1) = Me._Command2_1
    End Sub

    Sub InitializeCommand3()
        Me.Command3(1) = Me._Command3_1
        Me.Command3(0) = Me._Command3_0
    End Sub

    Sub InitializeConvertMenu()
        Me.ConvertMenu(1) = Me._ConvertMenu_1
    End Sub

    Sub InitializeMnutypimport()
        Me.Mnutypimport(2) = Me._Mnutypimport_2
        Me.Mnutypimport(3) = Me._Mnutypimport_3
    End Sub

    Sub InitializeMnu()
        Me.Mnu(2) = Me._Mnu_2
        Me.Mnu(3) = Me._Mnu_3
        Me.Mnu(9) = Me._Mnu_9
    End Sub

    Sub InitializeMnPrm()
        Me.MnPrm(3) = Me._MnPrm_3
        Me.MnPrm(6) = Me._MnPrm_6
        Me.MnPrm(7) = Me._MnPrm_7
        Me.MnPrm(8) = Me._MnPrm_8
    End Sub

    Sub Initializemnfic()
        Me.mnfic(2) = Me._mnfic_2
        Me.mnfic(3) = Me._mnfic_3
        Me.mnfic(4) = Me._mnfic_4
        Me.mnfic(5) = Me._mnfic_5
        Me.mnfic(6) = Me._mnfic_6
        Me.mnfic(8) = Me._mnfic_8
        Me.mnfic(9) = Me._mnfic_9
        Me.mnfic(12) = Me._mnfic_12
        Me.mnfic(15) = Me._mnfic_15
    End Sub

    Sub InitializeMnOpInout()
        Me.MnOpInout(1) = Me._MnOpInout_1
        Me.MnOpInout(2) = Me._MnOpInout_2
    End Sub

    Sub InitializeMnOp()
        Me.MnOp(2) = Me._MnOp_2
        Me.MnOp(4) = Me._MnOp_4
    End Sub

    Private Sub Init()
        testWebOK()
        LigneActive = 0     'rappel dernière ligne de cde saisie
        CR = Chr(13).ToString

        Text = "PoiCarte dec-V1.23  GF2016"
        FicDefaut = "mesStations.csv"
        ChnEnteteMyco = "Longitude; Latitude; Lieudit; date ; Espèces;Ecologie;Zone;R/Dét;Dep"
        ChnEntetePOI = "Longitude; Latitude; Lieudit; date ; texte1;texte2;type POI;accomp;Dep"
        SuffBot = "Bot"
        SuffPOI = "Poi"

        ' These boxes take the built-in suffixes, giving ".Bot" and ".Poi", because IniCharge has
        ' not run yet.
        Text2(0).Text = "." & SuffBot
        Text2(1).Text = "." & SuffPOI
        mnfic(3).Enabled = False


        For h As Integer = 0 To 8 : Text1(h).Text = "" : Next

        ' This must come before the Split below, so ChEnt is built from any ENTETESMYCO value in
        ' the ini file rather than the default. The default splits into nine fields with their
        ' leading spaces kept, such as " Latitude".
        IniCharge()
        ChEnt = ChnEnteteMyco.Split(";"c)

        Text1(3).Text = Date.Today
        MonthCalendar1.Left = 650
        MonthCalendar1.Top = 30


        Dim PageTemp As String
        Dim PathFic As String
        ' The temporary page path is built from the executing assembly's folder, and any leftover
        ' copy is deleted at start-up.
        PathFic = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        PageTemp = PathFic & "\" & "$$#tmp.html"

        If ExisteFile(PageTemp) Then Kill(PageTemp)
    End Sub

    Sub Init_2()
        If ExisteFile(FicDefaut) Then
            ListeCharge(FicDefaut)
        Else

            ' The blank row gives the click handler a row to act on, and the removal below deletes
            ' it.
            ListView2.Items.Add("")

        End If
        listview2_Click(ListView2, New System.EventArgs())
        ' The else branch above leaves one row for the click handler and this removal; an empty
        ' file leaves none.
        If ListView2.Items.Count > 0 Then ListView2.Items.RemoveAt(0)

    End Sub

    ''' <summary>
    ''' If the ini file is missing, IniSauve writes one and the sub returns at once, so the defaults
    ''' set in Init stay in force.
    ''' </summary>
    Sub IniCharge()
        Dim CleI, ValI, ligI As String
        Dim Pi As Integer

        CleI = ""
        ValI = ""
        ligI = ""
        FicIni = My.Application.Info.DirectoryPath & "\" & "Poi_base.ini"

        If ExisteFile(FicIni) = False Then
            IniSauve()
            MessageBox.Show(" création de " & FicIni, Application.ProductName)
            Exit Sub
        End If

        ' File number 1 is closed first, so FileOpen does not fail if that number is still open.
        FileClose(1)
        FileOpen(1, FicIni, OpenMode.Input)
        Do While Not EOF(1)
            ligI = LineInput(1)
            ' Pi is the one-based position of '=', or 0 if there is none. For "Mode = 1", IndexOf
            ' returns 5, so Pi is 6, the key becomes "MODE" and the value becomes "1". A line
            ' without '=' gets an empty key and matches no case.
            Pi = ligI.IndexOf("="c) + 1
            If Pi <> 0 Then CleI = Mid(ligI, 1, Pi - 1).Trim.ToUpper Else CleI = ""
            ValI = Microsoft.VisualBasic.Right(ligI, ligI.Length - Pi).Trim
            Select Case CleI
                Case "FICDEFAUT"
                    FicDefaut = ValI
                Case "REPDEFAUT"
                    RepDefaut = ValI
                Case "ENTETESMYCO"
                    ChnEnteteMyco = ValI
                Case "ENTETESPOI"
                    ChnEntetePOI = ValI
                Case "MODE"
                    ' A value that Val reads as 0 selects Option1(0), and any other value selects
                    ' Option1(1). creation_Entetes runs as soon as MODE is read, so header keys
                    ' that come later in the file are not yet loaded when it runs.
                    If Val(ValI) = 0 Then Option1(0).Checked = True Else Option1(1).Checked = True
                    creation_Entetes()
                Case "SUFFBOT"
                    SuffBot = ValI
                Case "SUFFPOI"
                    SuffPOI = ValI
                Case "SUFFIXE"
                    ' Keys are upper-cased, but this value is compared as is, so anything other
                    ' than exactly "True" clicks the Sans item.
                    FlagSuffix = False
                    If ValI = "True" Then
                        AvecToolStripMenuItem.PerformClick()
                    Else
                        SansToolStripMenuItem.PerformClick()
                    End If
            End Select
        Loop
        FileClose(1)

    End Sub

    ''' <summary>
    ''' These buttons are not stored in any control array above; for example, InitializeCommand2
    ''' sets only Command2(0) and Command2(1).
    ''' </summary>
    Private WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents _Command2_2 As System.Windows.Forms.Button
    Private WithEvents _Command3_2 As System.Windows.Forms.Button
    Private WithEvents _Command3_4 As System.Windows.Forms.Button
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox

End Class

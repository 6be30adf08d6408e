' Form1 is a window form that holds its designer controls, plus control arrays that are filled by
' the Initialize routines called from the constructor. A shared default instance is created on
' demand by DefInstance and is replaced once disposed. The constructor checks the framework
' version before any controls are built, and ends the process if the check fails. On closing, the
' form disposes itself and its component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared default instance returned by DefInstance. It is rebuilt when it is Nothing or
    ''' disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
    ''' <summary>
    ''' True only while the DefInstance getter runs New, so the constructor stores the new form as
    ''' the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Private WithEvents _mnfic_2 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _mnfic_3 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _mnfic_4 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _mnfic_5 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _mnfic_6 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _mnfic_8 As System.Windows.Forms.ToolStripMenuItem
    Public CMDialog1Open As OpenFileDialog
    Public CMDialog1Save As SaveFileDialog
    Friend WithEvents _Command2_1 As Button
    Friend WithEvents _Text1_8 As TextBox
    Friend WithEvents _Text1_5 As TextBox
    Friend WithEvents _Text1_4 As TextBox
    Friend WithEvents _Text1_7 As TextBox
    Friend WithEvents _Text1_6 As TextBox
    Friend WithEvents _Text1_3 As TextBox
    Friend WithEvents _Label2_8 As Label
    Friend WithEvents _Label2_5 As Label
    Friend WithEvents _Label2_4 As Label
    Friend WithEvents _Label2_7 As Label
    Friend WithEvents _Label2_6 As Label
    Friend WithEvents _Label2_2 As Label
    Friend WithEvents Frame1 As GroupBox
    Friend WithEvents _Command1_0 As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents _listview2_ColumnHeader_1 As ColumnHeader
    Friend WithEvents _listview2_ColumnHeader_2 As ColumnHeader
    Friend WithEvents _listview2_ColumnHeader_3 As ColumnHeader
    Friend WithEvents Toolbar1 As ToolStrip
    Friend WithEvents Label3 As Label
    Friend WithEvents _CcLbl_0 As Label
    ''' <summary>
    ''' Visual Basic array bounds are upper bounds, so CcLbl(0) has one slot and Label2(8) has nine,
    ''' indexed 0 to 8. The Initialize routines called from New fill them.
    ''' </summary>
    Public CcLbl(0) As Label
    Public Command1(3) As Button
    Public Command10(1) As Button
    Public Command2(1) As Button
    Public Command3(1) As Button
    Public Command6(1) As Button
    Public Command7(1) As Button
    Public Command8(1) As Button
    Public ConvertMenu(1) As ToolStripMenuItem
    Public FrmPoiImport(1) As ToolStripMenuItem
    Public Label1(1) As Label
    Public Label2(8) As Label
    Public Label5(1) As Label
    Public MnOp(4) As ToolStripMenuItem
    Public MnOpInout(2) As ToolStripMenuItem
    Public MnPrm(8) As ToolStripMenuItem
    Public Mnu(9) As ToolStripMenuItem
    Public Mnutypimport(3) As ToolStripMenuItem
    Public Option1(1) As RadioButton
    Public Text1(8) As TextBox
    Public Text2(1) As TextBox
    Public mnfic(15) As ToolStripMenuItem
    Friend WithEvents MonthCalendar1 As MonthCalendar
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button1 As Button
    Friend WithEvents EffacerLaGrilleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListView2 As ListView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents AProposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents SansToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvecToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button2 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents BaseCampCoordPhotoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OzipltToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GpxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button5 As Button
    Friend WithEvents CoordEnGradesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ASCPoiWarnerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportCoordonnéesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MiseÀJourToolStripMenuItem As ToolStripMenuItem

    Const TailleMax As Integer = 9 '01/06/2011
    ''' <summary>
    ''' These values are separate bits, so they can be combined with Or. For example, 1 Or 2 Or 16
    ''' gives 19.
    ''' </summary>
    Const BIF_returnonlyfsdirs As Integer = 1 '10/11/2015
    Const BIF_dontgobelowdomain As Integer = 2
    Const BIF_editbox As Integer = 16
    ''' <summary>
    ''' &amp;H400 is 1024, the Windows identifier for the user's default locale.
    ''' </summary>
    Const LOCALE_USER_DEFAULT = &H400
    Public Const Offset As Double = 2.5969213

    Private WebOK As Boolean              '07/02/2011
    ''' <summary>
    ''' The ANSI entry point, so the string arguments are marshalled as ANSI. The window handle is
    ''' passed as an Integer.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Passed as nShowCmd to show the launched window at its normal size and position.
    ''' </summary>
    Private Const SW_SHOWNORMAL = 1       '08/02/2011
    Dim TEntetes As String = ""           '18/02/2011
    Dim NomComplet As String = ""         '18/02/2011
    Dim LigneActive As Integer           '27/02/2011

    Private isInitializingComponent As Boolean

    Public Shared Property DefInstance() As Form1
        Get
            ' Closing the form disposes it through ReleaseResources, so the next read after a
            ' close builds a fresh form rather than returning a dead one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised around New so the constructor claims the shared slot
                ' directly.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            ' The setter replaces the stored form without disposing the previous one.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' A form claims the default slot only while the slot is empty, so a second form does not
        ' displace the first.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' A form built outside DefInstance becomes the default only when Form1
                    ' declares the assembly entry point. The empty Catch leaves the slot unchanged
                    ' if this lookup throws, for example when EntryPoint is Nothing.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        ' The version check comes before InitializeComponent, so no controls exist yet if the
        ' process ends. Environment.Exit ends the process at once instead of returning from New.
        If Module1.TestVersion() < 4 Then
            MsgBox("version de Framework au moins égale à 4.0 demandée", MsgBoxStyle.OkOnly)
            Environment.Exit(0)
        End If
        ' The flag is True only while InitializeComponent runs.
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
        ' These routines run after InitializeComponent, so the designer fields they can read are
        ' already created.
        Initializemnfic()
        InitializeText2()
        InitializeText1()
        InitializeOption1()
        InitializeMnutypimport()
        InitializeMnu()
        InitializeMnPrm()
        InitializeMnOpInout()
        InitializeMnOp()
        InitializeLabel5()
        InitializeLabel2()
        InitializeLabel1()
        InitializeFrmPoiImport()
        InitializeConvertMenu()
        InitializeCommand8()
        InitializeCommand7()
        InitializeCommand3()
        InitializeCommand2()
        InitializeCommand10()
        InitializeCommand1()
        InitializeCcLbl()
    End Sub

    Private Sub ReleaseResources(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Closed
        ' Disposing on Closed releases the form's resources right away and marks it disposed for
        ' DefInstance.
        Dispose(True)
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is disposed only when Disposing is True, that is, on an explicit
        ' Dispose call and not during finalization.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class

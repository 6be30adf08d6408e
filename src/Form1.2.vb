' Declares the controls of a Windows Forms window as fields of Form1: menu items under a
' MenuStrip, plus buttons, text boxes, labels, group boxes, a check box and two radio buttons.
' Each field is declared WithEvents, so any method in Form1 with a Handles clause naming it is
' wired to that control's events. Fields with a leading underscore are Private to Form1. The rest
' are Public, so other code in the assembly can reach them, because Form1 is Friend.
Imports System

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Under WithEvents, assigning a different item to one of these fields moves its Handles-bound
	''' handlers from the old instance to the new one. Setting a field to Nothing detaches them.
	''' </summary>
	Private WithEvents _mnfic_9 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _FrmPoiImport_1 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _mnfic_12 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _mnfic_15 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _Mnu_2 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnOp_2 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnOp_4 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnPrm_3 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnPrm_6 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnPrm_7 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnPrm_8 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnOpInout_1 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _Mnutypimport_2 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _Mnutypimport_3 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _MnOpInout_2 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _Mnu_3 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _ConvertMenu_1 As System.Windows.Forms.ToolStripMenuItem
	Private WithEvents _Mnu_9 As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' MainMenu1 is the only Public field among the menu declarations, so other code in the
	''' assembly can reach the menu strip but not the individual items.
	''' </summary>
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	''' <summary>
	''' These buttons, the label pair and Text5 keep their handlers only through their fields.
	''' Replacing a control without assigning it back to its field leaves it with no events bound.
	''' </summary>
	Private WithEvents _Command10_0 As System.Windows.Forms.Button
	Private WithEvents _Command10_1 As System.Windows.Forms.Button
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Private WithEvents _Label5_0 As System.Windows.Forms.Label
	Private WithEvents _Label5_1 As System.Windows.Forms.Label
	''' <summary>
	''' The GroupBox fields are declared between their child controls. They can be used as
	''' containers, so moving a child between boxes changes which controls share a parent.
	''' </summary>
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Command9 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Private WithEvents _Command6_0 As System.Windows.Forms.Button
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Private WithEvents _Command8_1 As System.Windows.Forms.Button
    Private WithEvents _Command8_0 As System.Windows.Forms.Button
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Private WithEvents _Command7_1 As System.Windows.Forms.Button
    Private WithEvents _Command7_0 As System.Windows.Forms.Button
    Private WithEvents _Text2_1 As System.Windows.Forms.TextBox
    Private WithEvents _Text2_0 As System.Windows.Forms.TextBox
    Private WithEvents _Label1_1 As System.Windows.Forms.Label
    Private WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' If both radio buttons share one parent container, Windows Forms clears one whenever the
    ''' other becomes checked.
    ''' </summary>
    Private WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Private WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents LblflashX As System.Windows.Forms.Label
    Public WithEvents FraFlash As System.Windows.Forms.GroupBox
    Private WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Private WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Private WithEvents _Command3_1 As System.Windows.Forms.Button
    Private WithEvents _Command3_0 As System.Windows.Forms.Button
    Private WithEvents _Label2_1 As System.Windows.Forms.Label
    Private WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Private WithEvents _Command1_3 As System.Windows.Forms.Button
    Private WithEvents _Command1_1 As System.Windows.Forms.Button
    Private WithEvents _Command1_2 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    ''' <summary>
    ''' Command5 is Public and _Command2_0 is Private, so only Command5 can be reached from outside
    ''' Form1.
    ''' </summary>
    Private WithEvents _Command2_0 As System.Windows.Forms.Button
End Class

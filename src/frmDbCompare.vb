' Declares the fields of a Windows Forms class: WithEvents references to tab pages, text boxes,
' labels, check boxes, buttons, a group box, a combo box and one tab control, plus private state.
' Most of the private state comes in pairs with suffix 1 and 2: two connection strings, two
' TSqlHandle references and two DataTable references. A single Boolean and three further strings
' sit beside the pairs. Because the class is Partial, every part of it shares these fields. The
' class inherits Form, so the framework drives its lifetime and events.
Imports System
Imports System.Data
Imports Art.Base.Database
Imports Art.Base.File
Imports Art.Base.Convert
Imports Art.Base.Error

Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The named TabPage fields that follow are declared WithEvents, like every control here.
    ''' Assigning such a field attaches any method whose Handles clause names it, and reassigning it
    ''' detaches those handlers from the old instance. Replacing a control object at run time
    ''' therefore moves its event wiring along with it.
    ''' </summary>
    Friend WithEvents Base As System.Windows.Forms.TabPage
    Friend WithEvents TableInfo As System.Windows.Forms.TabPage
    Friend WithEvents ViewInfo As System.Windows.Forms.TabPage
    Friend WithEvents ProcInfo As System.Windows.Forms.TabPage
    Friend WithEvents TableCreate As System.Windows.Forms.TabPage
    Friend WithEvents TabAddFieldSql As System.Windows.Forms.TabPage
    Friend WithEvents TableEditFieldSql As System.Windows.Forms.TabPage
    Friend WithEvents ViewSql As System.Windows.Forms.TabPage
    Friend WithEvents ProcSql As System.Windows.Forms.TabPage
    ''' <summary>
    ''' tabData is the only TabControl among these fields. The TabPage fields are the page type it
    ''' hosts, but nothing in these declarations sets which pages belong to it.
    ''' </summary>
    Friend WithEvents tabData As System.Windows.Forms.TabControl
    Friend WithEvents TriggerInfo As System.Windows.Forms.TabPage
    Friend WithEvents TriggerSql As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The numbered controls from here on are TabPage1 to TabPage18, TextBox3 to TextBox46, Label21
    ''' to Label53, Button6 to Button10 and CheckBox5 to CheckBox8, each with no gaps. Their numbers
    ''' carry no meaning in this code, so identify each control by its field name when adding
    ''' handlers.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' A CheckBox exposes its state as the Boolean Checked property. Each of these four can
    ''' therefore feed a True or False choice to any code that reads it.
    ''' </summary>
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents FuncInfo As System.Windows.Forms.TabPage
    Friend WithEvents FuncSql As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Seven Button fields share the RunSql suffix. As WithEvents fields, each one's Click can be
    ''' bound through a Handles clause. A handler tied to one of them does not fire for the others
    ''' unless it lists them too.
    ''' </summary>
    Friend WithEvents cmdCreateTableRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdNewFieldRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdEditFieldRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdViewRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdProcRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdFuncRunSql As System.Windows.Forms.Button
    Friend WithEvents cmdTriggerRunSql As System.Windows.Forms.Button

#Region "第一个数据管理-界面部分"
    ''' <summary>
    ''' fraDb1, cmdConnect and cboDb are the only members inside the first region. The region
    ''' directives only group lines for the editor and do not change scope or behaviour.
    ''' </summary>
    Friend WithEvents fraDb1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents cboDb As System.Windows.Forms.ComboBox
#End Region
#Region "第二个数据管理-界面部分"
#End Region

    '创建的连接字符串
    Private ms_ConnectionString1 As String
    ''' <summary>
    ''' Like ms_ConnectionString1, this String field is Nothing until code assigns it. Any code that
    ''' reads it before then gets Nothing, not a string value.
    ''' </summary>
    Private ms_ConnectionString2 As String
    ''' <summary>
    ''' The two TSqlHandle references follow the same 1 and 2 suffix as the connection strings. Both
    ''' start as Nothing, so each must be assigned before any member is called on it, or a
    ''' NullReferenceException results.
    ''' </summary>
    Private mo_SqlHandle1 As TSqlHandle
    Private mo_SqlHandle2 As TSqlHandle
    '列表数据区
    Private mo_Table1 As DataTable
    ''' <summary>
    ''' The two DataTable references are also Nothing until assigned. Reading Rows or Columns from
    ''' either before assignment raises a NullReferenceException.
    ''' </summary>
    Private mo_Table2 As DataTable
    ''' <summary>
    ''' A Boolean field starts as False, so a new instance of the form begins with mb_Connected
    ''' False.
    ''' </summary>
    Private mb_Connected As Boolean

    ''' <summary>
    ''' ms_FieldOneNames and ms_FieldTwoNames are a second pair of String fields. Both are Nothing
    ''' until code assigns them.
    ''' </summary>
    Private ms_FieldOneNames As String
    Private ms_FieldTwoNames As String
    ''' <summary>
    ''' ms_ParaFile stands alone rather than in a pair, so a single value serves the whole form
    ''' instance. Like the other String fields, it is Nothing until assigned.
    ''' </summary>
    Private ms_ParaFile As String
End Class

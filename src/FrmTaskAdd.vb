' Declares part of a Windows Forms dialog for a task. It holds references to its buttons, tab
' pages, list-view column headers, check boxes, text boxes, combo box, labels and numeric inputs.
' The constructor runs InitializeComponent. Dispose releases the components container before the
' base form cleans up. Two public strings carry a task file path and name. Private fields hold a
' file-system helper and working strings.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not finalization, so managed
        ' components are released only then. The Nothing check covers a form whose designer code
        ' never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base Form still releases its window handle
        ' and child controls on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls with Handles clauses. Assigning a
    ''' different control to a field moves those bindings to the new control.
    ''' </summary>
    Friend WithEvents Button_导入任务 As System.Windows.Forms.Button
    Friend WithEvents 起始地址列表 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 插入11001ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 页码递减变量ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据名称 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 字段名称 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 前标识符 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 后标识符 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 层次名称 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 网址替换 As System.Windows.Forms.TabPage
    Friend WithEvents 下载选项 As System.Windows.Forms.TabPage
    Friend WithEvents 提取范围 As System.Windows.Forms.TabPage
    Friend WithEvents 层次 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 下一层网址标识 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 层次类型 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 循环采集 As System.Windows.Forms.TabPage
    Friend WithEvents 其他设置 As System.Windows.Forms.TabPage
    Friend WithEvents 结果替换 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NextPage_Button As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IfNextPage As System.Windows.Forms.CheckBox
    Friend WithEvents NextPageFlag As System.Windows.Forms.TextBox
    Friend WithEvents 数据处理 As System.Windows.Forms.TabPage
    Friend WithEvents InfoNotNull As System.Windows.Forms.CheckBox
    Friend WithEvents IfSaveEmail As System.Windows.Forms.CheckBox
    Friend WithEvents IfSaveImages As System.Windows.Forms.CheckBox
    Friend WithEvents IfSaveFlash As System.Windows.Forms.CheckBox
    Friend WithEvents IfAutoSubdirectory As System.Windows.Forms.CheckBox
    Friend WithEvents IFSaveVD As System.Windows.Forms.CheckBox
    Friend WithEvents VirtualDirectory As System.Windows.Forms.TextBox
    Friend WithEvents FieldName As System.Windows.Forms.ComboBox
    Friend WithEvents InfoReplace As System.Windows.Forms.Label
    Friend WithEvents UrlReplace As System.Windows.Forms.Label
    Friend WithEvents IfUrlRex As System.Windows.Forms.CheckBox
    Friend WithEvents IFUrlRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents IfWriteTaskLog As System.Windows.Forms.CheckBox
    Friend WithEvents TaskLogSavePath As System.Windows.Forms.TextBox
    Friend WithEvents Button_LogFilePath As System.Windows.Forms.Button
    Friend WithEvents 不重复 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 正规表达式 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' NumericUpDown values are Decimal, so code reading this or the other numeric inputs must
    ''' convert them to an integer type where one is needed.
    ''' </summary>
    Friend WithEvents NextPageMaxNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveDateNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents IfShowTaskDownFileList As System.Windows.Forms.CheckBox
    Friend WithEvents IfShowTaskUrlList As System.Windows.Forms.CheckBox
    Friend WithEvents IfShowTaskLogList As System.Windows.Forms.CheckBox
    Friend WithEvents IfSaveDownPicAdd As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FilterCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DownMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents IFGetAllHtml As System.Windows.Forms.CheckBox
    Friend WithEvents IfVer As System.Windows.Forms.CheckBox
    Friend WithEvents IFGUID As System.Windows.Forms.CheckBox
    Friend WithEvents IfDownFiles As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These are public fields, so any code holding the form can set or read them directly. Both
    ''' start as Nothing until assigned.
    ''' </summary>
    Public TaskFilePath As String
    Public TaskFileName As String
    ''' <summary>
    ''' Created by the field initializer for each form instance before the constructor body runs. It
    ''' goes through COM interop to the Scripting runtime, which must be registered on the machine
    ''' or form creation fails.
    ''' </summary>
    Dim fso As New Scripting.FileSystemObject

    ''' <summary>
    ''' All three private strings start as Nothing, not empty strings, so string members called on
    ''' them before assignment will throw.
    ''' </summary>
    Dim T_ItemName As String
    Dim ItemPath As String
    Dim Itemname As String

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it builds and assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

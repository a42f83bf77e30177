' Declares the window's controls and a set of form-level state fields, and binds the kernel32
' functions for reading and writing INI profile strings. The constructor runs InitializeComponent,
' which creates the controls and stores them in these fields. Dispose releases the component
' container and then hands off to the base form's cleanup. Because the control fields are
' WithEvents, any Handles-clause handlers on them are connected when InitializeComponent assigns
' each field.
Option Explicit On
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields detaches Handles-clause
    ''' handlers from the old instance and attaches them to the new one, so replacing a control at
    ''' run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _siteGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _statusGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _siteListView As System.Windows.Forms.ListView
    Friend WithEvents _idColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents _siteGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _column4Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column5Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column6Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column7Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column8Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column9Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column10Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _column11Header As System.Windows.Forms.ColumnHeader
    Friend WithEvents _timeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents _externalLinkColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailLogTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _siteContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _viewSourceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _recheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _siteMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _deleteSiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _trayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents _featureContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _showWindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _addSiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _settingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _featureMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _exitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _startMonitorButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _openLogButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _skinDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents _skinEngine As Sunisoft.IrisSkin.SkinEngine
    Friend WithEvents _skin1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _skin2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _skin3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _noSkinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _skin5MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _siteNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _siteIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _siteDomainColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _encodingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _externalLinkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _connectionCountHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents _stopMonitorButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _statusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _statusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _radarEffectLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _nextCheckLabel As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly, unlike code running on _monitorThread.
    ''' </summary>
    Friend WithEvents _checkTimer As System.Windows.Forms.Timer
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _announcementLabel As System.Windows.Forms.Label
    Friend WithEvents _registerLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _adBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents _cpuSerialBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents _statBrowser As System.Windows.Forms.WebBrowser

#Region "变量定义"
    ''' <summary>
    ''' These fields are Public, so any code holding a reference to the form can read or change
    ''' them. 监控间隔 stays at 0 until something assigns it.
    ''' </summary>
    Public 开机运行 As Boolean
    Public 监控间隔 As Integer = 0
    Public 最小化 As Boolean
    Private _checkCount As Integer = 0
    Private CooldownRemaining As Integer = 0
    Private Delimiter As String = ""
    Private Edition As String = ""
    Private Subtitle As String = ""
    Private IsRegistered As String = ""
    Private RetryCount As Integer = 0
    ''' <summary>
    ''' These fields are typed As Object, so they accept any value, and reading one as a specific
    ''' type needs a conversion.
    ''' </summary>
    Private ServerUrl As Object
    Private DownloadUrl As Object
    ''' <summary>
    ''' Shadows hides the inherited Form.ProductName property inside this class. Here, ProductName
    ''' means this Object field, not the application's product name.
    ''' </summary>
    Private Shadows ProductName As Object
    Private InstallPath As Object
    Private HelpUrl As Object
    Private ExtraInfo As Object
    Private StatusMessage As Object
    Private FooterMessage As Object
    Private _lastMessage As String = ""
#End Region
#Region "启动"
    ''' <summary>
    ''' Windows Forms controls belong to the thread that created them. Code running on this thread
    ''' must marshal any control update through Invoke or BeginInvoke rather than touching the
    ''' control fields directly.
    ''' </summary>
    Private _monitorThread As Thread
#End Region

    '定义INI读取文件操作，返回获取字符串的长度（调用winapi）
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    '定义INI文件写入操作(调用winapi)
    Private Declare Function WritePrivateProfileStringA Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' InitializeComponent must run before anything else uses the control fields. Until it has run,
    ''' each of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when the call comes from the finalizer, and managed objects
        ' must then be left alone, so the container is released only on an explicit Dispose.
        ' _components can also be Nothing, which the check guards against.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container also disposes every component that was registered in it.
            _components.Dispose()
        End If
        ' The base call always runs, whether or not the container was released. It disposes the
        ' child controls and frees the window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class

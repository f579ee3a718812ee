' Declares the designer-owned half of the main window: its constructor, its disposal and its
' fields. The fields are the toolbar, list, panel, menu, dialog and timer controls, plus form-wide
' state for web, XML, settings-file and update work. The constructor must run InitializeComponent
' first, because every WithEvents control field stays Nothing until it is assigned. Option Compare
' Text makes the =, <>, < and Like string comparisons in this file ignore case.
Option Compare Text

Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, so managed components are released only on an
        ' explicit Dispose. AndAlso skips the call when no component container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form disposal runs on every path, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a control here attaches any Handles-clause handlers in the
    ''' partial class, and reassigning the field detaches them from the previous control.
    ''' </summary>
    Friend WithEvents cmdUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblDate As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblUser As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents objUpdate As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' The splitter, tab, dock and header types come from the IXREZO framework library rather than
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents objHorizontalSplitter As IXREZO.Framework.Components.Controls.SplittContainer
    Friend WithEvents objNewsList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents objTab As IXREZO.Framework.Components.Controls.Windows.Forms.TabStrip
    Friend WithEvents objPanelFeed As System.Windows.Forms.Panel
    Friend WithEvents lblVersion As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents objDock As IXREZO.Framework.Components.Controls.DockContainer
    Friend WithEvents objGroupsPanel As System.Windows.Forms.Panel
    Friend WithEvents objPanelDetails As System.Windows.Forms.Panel
    Friend WithEvents objLinksPanel As System.Windows.Forms.Panel
    Friend WithEvents objLinksView As System.Windows.Forms.ListView
    Friend WithEvents objFavouritesHeader As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents cmdFavGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdFavDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents objGroupHeader As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents cmdHeaderDeleteGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdHeaderEditGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdHeaderAddGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents objGroupSelector As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FavouritesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objContextLinks As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContextOpenLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextDeleteLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objFeedPanel As System.Windows.Forms.Panel
    Friend WithEvents objTabFeed As IXREZO.Framework.Components.Controls.Windows.Forms.TabStripItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuRestoreBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objOpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Like the other WithEvents fields, this timer raises events to this form only while it is
    ''' assigned to the field.
    ''' </summary>
    Friend WithEvents tmrUpdateFeeds As System.Windows.Forms.Timer
    Friend WithEvents mnuValidateFeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDonate As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    ''' <summary>
    ''' A single WebClient is created when the form is built and is shared by every method of the
    ''' form, not made per request.
    ''' </summary>
    Private objWebClient As New Net.WebClient
    Private objNode As XmlNode
    Private objRSSItem As RSSItem
    ''' <summary>
    ''' Public and created eagerly, so code outside the form can read this document as soon as the
    ''' form exists.
    ''' </summary>
    Public objXMLDoc As New XmlDocument
    Public strTempDump As String
    Public objNull As Boolean
    Private bolOnClose As Boolean = False
    Private strValue As String
    ''' <summary>
    ''' Computed once at construction from Application.StartupPath, so it does not follow later
    ''' changes to the current directory. A startup folder X gives X\Index.ini.
    ''' </summary>
    Public strPath As String = Application.StartupPath & "\Index.ini"
    Private strSectionArray As String
    Private intUpdateTime As Integer
    ''' <summary>
    ''' This counter is a class-level field and starts at 0, so its value carries over between
    ''' calls.
    ''' </summary>
    Private i As Integer = 0
    ''' <summary>
    ''' Shared, so one title value is common to every MainForm instance.
    ''' </summary>
    Public Shared strTitle As String
    Private bolMine As Boolean = False
    Private bolLocationLoad As Boolean = True
    ''' <summary>
    ''' In Visual Basic the bound is the upper index, so this array holds three strings, at indexes
    ''' 0 through 2.
    ''' </summary>
    Private strErrors(2) As String
    ''' <summary>
    ''' These flags start False, except bolLocationLoad, which starts True.
    ''' </summary>
    Private bolUpdateFeeds As Boolean = False
#End Region

End Class

' Declares the main window as a designer-generated partial form. The constructor builds its
' controls, and Dispose releases the component container before the base form cleans up. The
' window's controls are held in WithEvents fields, next to an OLE DB connection, command and
' reader and a large set of public string, integer and array fields that keep state shared across
' the form. Option Compare Text makes the =, <, > and Like string comparisons in this file
' case-insensitive under the current culture's sort rules.
Option Compare Text

Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and lays out every control field below; until it returns, those
    ''' fields are Nothing, so any setup that touches controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its handle and child controls
        ' even if disposing the container throws.
        Try
            ' disposing is False when the runtime calls this from finalization, and managed
            ' components must not be touched then; components is Nothing when no designer
            ' component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the control fields WithEvents lets methods bind to their events with Handles
    ''' clauses; assigning a new object to one of these fields moves those handlers to the new
    ''' object.
    ''' </summary>
    Friend WithEvents inchide As System.Windows.Forms.Button
    Friend WithEvents afiseaza As System.Windows.Forms.Button
    Friend WithEvents cap As System.Windows.Forms.ComboBox
    Friend WithEvents ver1 As System.Windows.Forms.TextBox
    Friend WithEvents ver2 As System.Windows.Forms.TextBox
    Friend WithEvents SursaCpy As System.Windows.Forms.ComboBox
    Friend WithEvents PrevCap As System.Windows.Forms.Button
    Friend WithEvents NextCap As System.Windows.Forms.Button
    Friend WithEvents copiaza As System.Windows.Forms.Button
    Friend WithEvents Referinta As System.Windows.Forms.TextBox
    Friend WithEvents cautare As System.Windows.Forms.Button
    Friend WithEvents ajutor As System.Windows.Forms.Button
    Friend WithEvents BmkList As System.Windows.Forms.ListBox
    Friend WithEvents incarca As System.Windows.Forms.Button
    Friend WithEvents extrage As System.Windows.Forms.Button
    Friend WithEvents addall As System.Windows.Forms.Button
    Friend WithEvents adauga As System.Windows.Forms.Button
    Friend WithEvents delall As System.Windows.Forms.Button
    Friend WithEvents salveaza As System.Windows.Forms.Button
    Friend WithEvents view As System.Windows.Forms.Button
    Friend WithEvents MoveUp As System.Windows.Forms.Button
    Friend WithEvents MoveDn As System.Windows.Forms.Button
    Friend WithEvents domeniul As System.Windows.Forms.ComboBox
    Friend WithEvents carte As System.Windows.Forms.ComboBox
    Friend WithEvents charsCb As System.Windows.Forms.CheckBox
    Friend WithEvents wordsCb As System.Windows.Forms.CheckBox
    Friend WithEvents caseCb As System.Windows.Forms.CheckBox
    Friend WithEvents remove_savedL As System.Windows.Forms.Button
    ''' <summary>
    ''' The status strip carries Dn_SLabel, WebAddress and Dn_Progress, so any status or progress
    ''' update goes through these three items.
    ''' </summary>
    Friend WithEvents Dn_Status As System.Windows.Forms.StatusStrip
    Friend WithEvents Dn_SLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents back As System.Windows.Forms.Button
    Friend WithEvents forward As System.Windows.Forms.Button
    Friend WithEvents HistList As System.Windows.Forms.ListBox
    Friend WithEvents RefCopy As System.Windows.Forms.Label
    Friend WithEvents FormaCpy As System.Windows.Forms.CheckedListBox
    Friend WithEvents ver As System.Windows.Forms.TextBox
    Friend WithEvents Dn_Progress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents RefSrc As System.Windows.Forms.TextBox
    Friend WithEvents fullSearch As System.Windows.Forms.TextBox
    Friend WithEvents BrowserMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Detach_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copy_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dn_f As System.Windows.Forms.Button
    Friend WithEvents Dn_Up_F As System.Windows.Forms.Button
    Friend WithEvents Redock_B As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' BrowserMenu and its Detach_B, Copy_B and Redock_B items are declared separately from this
    ''' browser; nothing here links them.
    ''' </summary>
    Friend WithEvents Browser_New As System.Windows.Forms.WebBrowser
    Friend WithEvents O_L As System.Windows.Forms.Label
    Friend WithEvents T_L As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents D_L As System.Windows.Forms.Label
    Friend WithEvents C_L As System.Windows.Forms.Label
    Friend WithEvents Goto_l As System.Windows.Forms.Label
    Friend WithEvents VerseLM_l As System.Windows.Forms.Label
    Friend WithEvents Parables_l As System.Windows.Forms.Label
    Friend WithEvents CMVers_l As System.Windows.Forms.Label
    Friend WithEvents Score_l As System.Windows.Forms.Label
    Friend WithEvents Search_l As System.Windows.Forms.Label
    Friend WithEvents traducere As System.Windows.Forms.ListBox
    Friend WithEvents Dn_Panel_01 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Dn_Panel_02 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Dn_Edit_Cat As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Dn_Edit_Bk As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Dn_Edit_Par As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Dn_Edit_Chp As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents WebAddress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BkTips_toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents paragrafe As System.Windows.Forms.CheckBox
    Friend WithEvents titluri As System.Windows.Forms.CheckBox
    Friend WithEvents note As System.Windows.Forms.CheckBox

  ''' <summary>
  ''' The connection, command and reader are shared by the whole form; a data reader can only be
  ''' read while its connection stays open.
  ''' </summary>
  Private dbConnection As OleDbConnection
  Private dbCommand As OleDbCommand
  Private dbReader As OleDbDataReader
  ''' <summary>
  ''' In one Dim list ending in As String, every name becomes a String, and each starts as Nothing.
  ''' </summary>
  Public UrlAdr, protocol, NumeFont, ItalicFont,
  BoldFont, StilFont, BibleFullName, IniFile, JScontent, mdbFileName, status As String
  ''' <summary>
  ''' VB array bounds are inclusive upper bounds, so Cartile has 101 rows by 6 columns, indexes 0 to
  ''' 100 and 0 to 5.
  ''' </summary>
  Public Cartile(100, 5) As String
  Public tr, tr_src As String
  Public bk, cp, vs, vers, pr, txt, SrcTxt, UrlStr, script, cuv, titlu As String
  ''' <summary>
  ''' Only the names with parentheses are arrays: BmkTab and FoundTab are 2001 by 4 and HistTab is
  ''' 2001 by 3, while numefis, fis, cale and ref are plain strings.
  ''' </summary>
  Public BmkTab(2000, 3), FoundTab(2000, 3), HistTab(2000, 2), numefis, fis, cale, ref As String
  Public SrcOld As String
  ''' <summary>
  ''' BibTab holds 11 by 2 strings and InfoTab 31 by 2; an index past 10 or 30 raises
  ''' IndexOutOfRangeException.
  ''' </summary>
  Public BibTab(10, 1), InfoTab(30, 1) As String
  ''' <summary>
  ''' All of these counters and indexes are Integer and start at 0.
  ''' </summary>
  Public DimFont, MaxParam, flg, b, c, v, poz, _
  r, gasite, MaxCarti, Bmks As Integer
  ''' <summary>
  ''' The HtmlDocument reference is Nothing until it is assigned.
  ''' </summary>
  Public HtmlDoc As HtmlDocument

End Class

Option Compare Text

Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' components stays Nothing when the designer adds no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents metacar As System.Windows.Forms.CheckBox
    Friend WithEvents intreg As System.Windows.Forms.CheckBox
    Friend WithEvents sensibil As System.Windows.Forms.CheckBox
    Friend WithEvents info As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents mesaje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents back As System.Windows.Forms.Button
    Friend WithEvents forward As System.Windows.Forms.Button
    Friend WithEvents HistList As System.Windows.Forms.ListBox
    Friend WithEvents RefCopy As System.Windows.Forms.Label
    Friend WithEvents FormaCpy As System.Windows.Forms.CheckedListBox
    Friend WithEvents ver As System.Windows.Forms.TextBox
    Friend WithEvents SearchProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents RefSrc As System.Windows.Forms.TextBox
    Friend WithEvents cuvantul As System.Windows.Forms.TextBox
    Friend WithEvents BrowserContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopiazăToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CautăToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrevVer As System.Windows.Forms.Button
    Friend WithEvents NextVer As System.Windows.Forms.Button
    Friend WithEvents FonturiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBib As System.Windows.Forms.WebBrowser
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents traducere As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents WebAddress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents paragrafe As System.Windows.Forms.CheckBox
    Friend WithEvents titluri As System.Windows.Forms.CheckBox
    Friend WithEvents note As System.Windows.Forms.CheckBox

  ''' <summary>
  ''' One connection, command and reader are shared. Close dbReader before running another command
  ''' on the same connection.
  ''' </summary>
  Private dbConnection As OleDbConnection
  Private dbCommand As OleDbCommand
  Private dbReader As OleDbDataReader
  ''' <summary>
  ''' These strings stay Nothing until assigned, so test them before calling string members.
  ''' </summary>
  Public UrlAdr, protocol, NumeFont, ItalicFont,
  BoldFont, StilFont, BibleFullName, IniFile, JScontent, mdbFileName, status As String
  ''' <summary>
  ''' Rows 0 to 100 and columns 0 to 5 give 101 by 6 cells.
  ''' </summary>
  Public Cartile(100, 5) As String
  Public tr, tr_src As String
  Public bk, cp, vs, vers, pr, txt, SrcTxt, UrlStr, script, cuv, titlu As String
  ''' <summary>
  ''' VB bounds are inclusive, so each table takes indexes 0 to 2000. BmkTab and FoundTab have
  ''' columns 0 to 3, and HistTab has columns 0 to 2. Any index past 2000 throws
  ''' IndexOutOfRangeException, so callers must cap the count.
  ''' </summary>
  Public BmkTab(2000, 3), FoundTab(2000, 3), HistTab(2000, 2), Bmks, numefis, fis, cale, ref As String
  Public SrcOld As String
  ''' <summary>
  ''' BibTab holds rows 0 to 10 and InfoTab rows 0 to 30, each with columns 0 and 1.
  ''' </summary>
  Public BibTab(10, 1), InfoTab(30, 1) As String
  Public DimFont, MaxParam, flg, b, c, v, poz, _
  r, gasite, MaxCarti As Integer
  Public HtmlDoc As HtmlDocument

  ''' <summary>
  ''' Declare Unicode with the W entry point keeps non-ASCII text in INI keys and values intact. The
  ''' caller must pass lpReturnedString already at least nSize characters long. The result is the
  ''' number of characters copied, without the terminating null.
  ''' </summary>
  Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, _
     ByVal nSize As Integer, ByVal lpFilename As String) As Integer

  ''' <summary>
  ''' Returns zero on failure and nonzero on success. Passing Nothing as lpString deletes the key,
  ''' and passing Nothing as lpKeyName deletes the whole section.
  ''' </summary>
  Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFilename As String) As Integer

End Class

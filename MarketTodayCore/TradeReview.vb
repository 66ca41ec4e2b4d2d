' Declares a Windows Forms window that groups trade review data into tab pages for price data,
' news, an "FP" list and a chart. Radio buttons, date pickers and buttons sit alongside list
' views, a rich text box and an ActiveX stock chart. The class is Partial, so the control layout
' and event handlers live in its other parts, and those parts share the chart bar fields and
' object fields declared here.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TradeReview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds to the ANSI export HtmlHelpA in hhctrl.ocx. VBByRefStr passes the file string by
    ''' reference in the classic VB style, and SetLastError lets callers read
    ''' Marshal.GetLastWin32Error after a failed call.
    ''' </summary>
    <DllImport("hhctrl.ocx", EntryPoint:="HtmlHelpA", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function HtmlHelp(ByVal hwndCaller As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszFile As [String], ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    End Function

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private currentBar As Integer
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until assigned; code reading it or indexing it
    ''' with currentBar must first check that it exists.
    ''' </summary>
    Private Data() As BarData

    ''' <summary>
    ''' These five fields hold a name, an integer type code, a record number and a Single X/Y pair,
    ''' all shared state within the partial class.
    ''' </summary>
    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    Private m_X As Single
    Private m_Y As Single

#Region "Components"
    ''' <summary>
    ''' WithEvents lets Handles clauses in the other parts of the class attach to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents TabPriceData As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents mnc As System.Windows.Forms.RadioButton
    Friend WithEvents equity As System.Windows.Forms.RadioButton
    Friend WithEvents mf As System.Windows.Forms.RadioButton
    Friend WithEvents rdpf As System.Windows.Forms.RadioButton
    Friend WithEvents lvtrd As System.Windows.Forms.ListView
    Friend WithEvents mfg As System.Windows.Forms.RadioButton
    Friend WithEvents srv As System.Windows.Forms.RadioButton
    Friend WithEvents TabNews As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabFP As System.Windows.Forms.TabPage
    Friend WithEvents lvfp As System.Windows.Forms.ListView
    Friend WithEvents TabChart As System.Windows.Forms.TabPage
    ''' <summary>
    ''' This field is Public while the other controls are Friend, so code outside the assembly can
    ''' reach the ActiveX chart wrapper.
    ''' </summary>
    Public WithEvents StockChartX1 As AxSTOCKCHARTXLib.AxStockChartX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdlosers As System.Windows.Forms.Button
    Friend WithEvents cmdgainers As System.Windows.Forms.Button
    Friend WithEvents cmdeod As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents rtNews As System.Windows.Forms.RichTextBox
    Friend WithEvents lvnews As System.Windows.Forms.ListView
    Friend WithEvents rdball As System.Windows.Forms.RadioButton
    Friend WithEvents rdall As System.Windows.Forms.RadioButton
#End Region
End Class

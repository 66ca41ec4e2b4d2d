' Declares the designer-generated half of a Windows Forms form: its disposal logic, the controls
' it exposes to event handlers, a few private state fields and a native binding to the HTML Help
' viewer.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.IsolatedStorage
Imports System.text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RealTimeScan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class cleanup run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing when the designer adds no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and child controls here.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to each control's events whenever the
    ''' field is assigned a new instance.
    ''' </summary>
    Friend WithEvents LDTP As System.Windows.Forms.DateTimePicker
    Friend WithEvents LLDTP As System.Windows.Forms.DateTimePicker
    Friend WithEvents verifyEod As System.Windows.Forms.TextBox
    Friend WithEvents verify1 As System.Windows.Forms.TextBox
    Friend WithEvents scp2 As System.Windows.Forms.TextBox
    Friend WithEvents scp1 As System.Windows.Forms.TextBox
    Friend WithEvents ieod As System.Windows.Forms.TextBox
    Friend WithEvents iEodDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents scxp8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents scxp7 As System.Windows.Forms.TextBox
    Friend WithEvents scxp6 As System.Windows.Forms.TextBox
    Friend WithEvents scxp5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents indperiod As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents scxp3 As System.Windows.Forms.TextBox
    Friend WithEvents scxp2 As System.Windows.Forms.TextBox
    Friend WithEvents scxp1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents williamsr2 As System.Windows.Forms.TextBox
    Friend WithEvents williamsr1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rsi2 As System.Windows.Forms.TextBox
    Friend WithEvents rsi1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lvperatio As System.Windows.Forms.ListView
    Friend WithEvents rdbpfs As System.Windows.Forms.RadioButton
    Friend WithEvents rdball As System.Windows.Forms.RadioButton

    Private currentBar As Integer
    ''' <summary>
    ''' Array of BarData records, Nothing until it is assigned or ReDim'd.
    ''' </summary>
    Private Data() As BarData
    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    Private m_X As Single
    Private m_Y As Single
    ''' <summary>
    ''' A ListView column header reference; Nothing until one is assigned.
    ''' </summary>
    Private m_SortingColumn As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Ansi marshals pszFile as a single-byte string to match the HtmlHelpA entry point in
    ''' hhctrl.ocx; the result comes back as an Integer.
    ''' </summary>
    Private Declare Ansi Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
End Class

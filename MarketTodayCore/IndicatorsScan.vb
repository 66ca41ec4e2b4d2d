' Declares the controls and private state of a Windows Forms window, and releases the form's
' resources when it is disposed. Most of the controls are text boxes and labels, along with two
' list views, a button, a timer and a progress bar. Alongside them are fields for chart bar data,
' a selected object and coordinates, a sort column and an HTML Help entry point. The Dispose
' override first frees the designer's component container and then hands off to the base form.
Imports System
Imports System.Diagnostics
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Threading.Thread
Imports AxSTOCKCHARTXLib
Imports System.Object


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method with a matching Handles clause receive these controls'
    ''' events. When one of these fields is reassigned, the handlers move to the new instance.
    ''' </summary>
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents npat As System.Windows.Forms.TextBox
    Friend WithEvents category As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents listedyr As System.Windows.Forms.TextBox
    Friend WithEvents mktlot As System.Windows.Forms.TextBox
    Friend WithEvents fv As System.Windows.Forms.TextBox
    Friend WithEvents puc As System.Windows.Forms.TextBox
    Friend WithEvents auc As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents aeps As System.Windows.Forms.TextBox
    Friend WithEvents q3end As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents spgovt As System.Windows.Forms.TextBox
    Friend WithEvents spins As System.Windows.Forms.TextBox
    Friend WithEvents spfrgn As System.Windows.Forms.TextBox
    Friend WithEvents spdir As System.Windows.Forms.TextBox
    Friend WithEvents sppub As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents securities As System.Windows.Forms.TextBox
    Friend WithEvents nocf As System.Windows.Forms.TextBox
    Friend WithEvents nav As System.Windows.Forms.TextBox
    Friend WithEvents yend As System.Windows.Forms.TextBox
    Friend WithEvents lyeps As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents eps As System.Windows.Forms.TextBox
    Friend WithEvents lq3eps As System.Windows.Forms.TextBox
    Friend WithEvents q3eps As System.Windows.Forms.TextBox
    Friend WithEvents hyend As System.Windows.Forms.TextBox
    Friend WithEvents lhyeps As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hyeps As System.Windows.Forms.TextBox
    Friend WithEvents q1end As System.Windows.Forms.TextBox
    Friend WithEvents lq1eps As System.Windows.Forms.TextBox
    Friend WithEvents q1eps As System.Windows.Forms.TextBox
    Friend WithEvents fname As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The two ListView fields are separate controls, each with its own items and columns.
    ''' </summary>
    Friend WithEvents lvfp As System.Windows.Forms.ListView
    Friend WithEvents lvqr As System.Windows.Forms.ListView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mp As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ape As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pe As System.Windows.Forms.TextBox
    Friend WithEvents historicscan As System.Windows.Forms.Button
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls such
    ''' as the progress bar directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents label42 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields start at their defaults: zero for the numbers and Nothing for the strings, the
    ''' array and the column header. Data() has no elements until it is assigned, so any indexing
    ''' before that throws a NullReferenceException.
    ''' </summary>
    Private currentBar As Integer
    Private Data() As BarData
    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    ''' <summary>
    ''' m_X and m_Y are Single, so any coordinates stored here keep fractional precision rather than
    ''' being rounded to whole pixels.
    ''' </summary>
    Private m_X As Single
    Private m_Y As Single
    ''' <summary>
    ''' Holds a reference to one ColumnHeader, or Nothing when no column has been recorded yet.
    ''' </summary>
    Private m_SortingColumn As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Declare Ansi with the alias HtmlHelpA binds to the ANSI entry point, so pszFile is
    ''' marshalled as a single-byte string. hhctrl.ocx is loaded on the first call, not when the
    ''' form is created, so a missing library only fails at that call.
    ''' </summary>
    Private Declare Ansi Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' may already be gone, so the container is only disposed on an explicit Dispose. It can be
        ' Nothing if nothing was ever added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the window handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class

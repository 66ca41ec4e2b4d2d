' Declares the designer-managed half of the Company form: its panels, tab pages, list views, a
' tree view, list boxes, check boxes, text boxes, labels and picture boxes. Alongside the controls
' it keeps a few private fields, among them an array of BarData, a current bar index, a sort
' column header and two Single coordinates. It also declares a private binding to the HtmlHelpA
' entry point in hhctrl.ocx. Every control field is WithEvents, so handler methods elsewhere in
' the class can attach to it with a Handles clause.
Imports AxSTOCKCHARTXLib
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties each control's events to any method in the class whose Handles clause names
    ''' it. Reassigning one of these fields detaches those handlers from the old control and
    ''' attaches them to the new one. Friend also lets other code in the same assembly read and
    ''' replace the controls.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkspins As System.Windows.Forms.CheckBox
    Friend WithEvents chknocf As System.Windows.Forms.CheckBox
    Friend WithEvents chkape As System.Windows.Forms.CheckBox
    Friend WithEvents chkmp As System.Windows.Forms.CheckBox
    Friend WithEvents chkfv As System.Windows.Forms.CheckBox
    Friend WithEvents chksppub As System.Windows.Forms.CheckBox
    Friend WithEvents chkspfrgn As System.Windows.Forms.CheckBox
    Friend WithEvents chkspgovt As System.Windows.Forms.CheckBox
    Friend WithEvents chkspdir As System.Windows.Forms.CheckBox
    Friend WithEvents chksecurities As System.Windows.Forms.CheckBox
    Friend WithEvents chkpuc As System.Windows.Forms.CheckBox
    Friend WithEvents chkauc As System.Windows.Forms.CheckBox
    Friend WithEvents chkyeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkq3eps As System.Windows.Forms.CheckBox
    Friend WithEvents chkhyeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkq1eps As System.Windows.Forms.CheckBox
    Friend WithEvents chknav As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declaration order (1, 3, 4, 2) does not decide which tab appears where. Tab order follows
    ''' the order in which pages are added to TabControl1.TabPages.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ListView fields. A ColumnHeader, as held in m_SortingColumn, belongs to one of these, so a
    ''' stored header only makes sense for the list view that owns it.
    ''' </summary>
    Friend WithEvents lvfp As System.Windows.Forms.ListView
    Friend WithEvents lvqr As System.Windows.Forms.ListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DBPix1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' This is the only RadioButton declared here. With the default AutoCheck, a radio button
    ''' clears only its siblings in the same container, so once checked it stays checked unless code
    ''' clears it.
    ''' </summary>
    Friend WithEvents pfshares As System.Windows.Forms.RadioButton
    Friend WithEvents lvcdata As System.Windows.Forms.ListView
    Friend WithEvents chkscriptbox As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents chkpe As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' TreeView nodes are held in its Nodes collection, not in fields, so any tree content must be
    ''' built at run time.
    ''' </summary>
    Friend WithEvents tv_Capital As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bseg As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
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
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents securities As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fname As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents irecdt As System.Windows.Forms.TextBox
    Friend WithEvents idecdt As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents icashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents fdecdt As System.Windows.Forms.TextBox
    Friend WithEvents agm As System.Windows.Forms.TextBox
    Friend WithEvents frecdt As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents stockdiv As System.Windows.Forms.TextBox
    Friend WithEvents cashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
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
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents npat As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nocf As System.Windows.Forms.TextBox
    Friend WithEvents nav As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents q3end As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hyeps As System.Windows.Forms.TextBox
    Friend WithEvents q1end As System.Windows.Forms.TextBox
    Friend WithEvents lq1eps As System.Windows.Forms.TextBox
    Friend WithEvents q1eps As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents aeps As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ape As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pe As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' An Integer field starts at 0 until something assigns it, so 0 is the starting value of the
    ''' current bar.
    ''' </summary>
    Private currentBar As Integer
    ''' <summary>
    ''' This array field is Nothing until an array is assigned to it. Reading Data(i) or Data.Length
    ''' before that throws a NullReferenceException. Once assigned, valid indexes run from 0 to
    ''' Data.Length - 1.
    ''' </summary>
    Private Data() As BarData
    ''' <summary>
    ''' Starts as Nothing, not as an empty string. String comparisons with = treat the two alike,
    ''' but member calls such as m_name.Length throw while it is Nothing.
    ''' </summary>
    Private m_name As String
    ''' <summary>
    ''' Integer fields start at 0, so 0 is what is read before the field is first set.
    ''' </summary>
    Private m_objectType As Integer
    Private m_record As Integer
    ''' <summary>
    ''' Both Single fields start at 0.0 and hold single-precision values. Whole numbers up to about
    ''' 16.7 million are stored exactly; larger values lose low digits.
    ''' </summary>
    Private m_X As Single
    Private m_Y As Single

    ''' <summary>
    ''' Nothing until a header is stored, so code reading it must handle the Nothing case. Comparing
    ''' the stored header with a newly clicked one by reference tells whether the same column was
    ''' chosen again.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Ansi marshals the .NET strings passed in pszFile as single-byte code-page text, which
    ''' matches the ANSI entry point named by the Alias. uCommand selects which help action runs,
    ''' and the meaning of dwData depends on that command. The return value is the help window
    ''' handle, or zero when no window results. Being Private, it can be called only from within
    ''' this class.
    ''' </summary>
    Private Declare Ansi Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, _
            ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

End Class

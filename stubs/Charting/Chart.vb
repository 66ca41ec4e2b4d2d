' Stand-in for MS Chart (System.Windows.Forms.DataVisualization.Charting), whose Mono build throws
' NotImplementedException at the first ChartAreas.Add: only the members that DgenScripts and DseGen
' use. DataBind reads the DataSource's XValueMember and YValueMembers columns into each series'
' points; the chart paints each series as a plain line (in its BorderColor) with simple axes.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum
    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum
    Public Enum GradientStyle
        None
        Center
        DiagonalRight
    End Enum
    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum
    Public Enum SeriesChartType
        Line = 3
    End Enum
    Public Enum ChartValueType
        Auto
        [Date] = 9
    End Enum
    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum
    Public Enum ChartDashStyle
        NotSet
        DashDotDot = 3
    End Enum
    Public Enum MarkerStyle
        None
        Diamond = 3
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A list of chart elements that can also be read by name (Series("Series1")).</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ObjectModel.Collection(Of T)
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named " & name)
            End Get
        End Property
    End Class

    ''' <summary>A rectangle in percent of its parent; Auto leaves the chart to place it.</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single

        Friend Function Place(ByVal parent As RectangleF, ByVal auto As RectangleF) As RectangleF
            Dim p As RectangleF = If(Me.Auto, auto, New RectangleF(X, Y, Width, Height))
            Return New RectangleF(parent.X + parent.Width * p.X / 100, parent.Y + parent.Height * p.Y / 100,
                                  parent.Width * p.Width / 100, parent.Height * p.Height / 100)
        End Function
    End Class

    Public Class ChartArea3DStyle
        Public Property PointDepth As Integer = 100
        Public Property LightStyle As LightStyle = LightStyle.Simplistic
    End Class

    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    Public Class AxisScaleView
        Public Property SizeType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property Zoomable As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property Angle As Integer
        Public Property Font As Font
        Public Property IntervalOffsetType As DateTimeIntervalType = DateTimeIntervalType.Auto
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property IsStartedFromZero As Boolean = True
        Public Property TitleFont As Font
        Public Property IntervalAutoMode As IntervalAutoMode = IntervalAutoMode.FixedCount
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property ScaleView As New AxisScaleView
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property BackColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
        ''' <summary>
        ''' BackGradientStyle, Area3DStyle, CursorX and each axis's ScaleView are stored but never
        ''' read here. So gradients, 3-D lighting, the cursor and zooming never appear as they would
        ''' in MS Chart. Axis TitleFont, IntervalAutoMode, IntervalOffsetType, LabelForeColor,
        ''' LabelBorderDashStyle and the legend's TitleFont and IsTextAutoFit go unread as well.
        ''' </summary>
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property BackColor As Color = Color.Empty
        Public Property DockedToChartArea As String = ""
        Public Property Font As Font
        Public Property TitleFont As Font
        Public Property IsTextAutoFit As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property Font As Font
        Public Property LabelForeColor As Color = Color.Black
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public Property LabelBorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public ReadOnly Property Points As New List(Of DataPoint)

        Friend ReadOnly Property LineColor As Color
            Get
                ' With no BorderColor set, every series is drawn in SteelBlue. MS Chart instead
                ' gives each series its own colour from its palette.
                Return If(BorderColor.IsEmpty, Color.SteelBlue, BorderColor)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Lines up the points of several series of one area by their X labels. The charts
        ''' here give each area one series, whose points are already in their own order.</summary>
        Public Sub AlignDataPointsByAxisLabel()
        End Sub

        ''' <summary>Refills each series that names a Y column with one point per row of DataSource
        ''' (a data reader is read on from where it stands to its end). Rows with no value are left out.</summary>
        Public Sub DataBind()
            Dim bound As List(Of Series) = Series.Where(Function(s) s.YValueMembers <> "").ToList()
            For Each s As Series In bound
                s.Points.Clear()
            Next
            Dim n As Integer = 0
            For Each row As Func(Of String, Object) In Rows(DataSource)
                n += 1
                For Each s As Series In bound
                    Dim x As Object = If(s.XValueMember = "", n, row(s.XValueMember))
                    ' Only the first comma-separated name in YValueMembers is read, so each point
                    ' gets one Y value. MS Chart binds every listed column as a further Y value of
                    ' the point.
                    Dim y As Object = row(s.YValueMembers.Split(","c)(0).Trim())
                    If IsDBNull(x) OrElse x Is Nothing OrElse IsDBNull(y) OrElse y Is Nothing Then Continue For
                    If s.XValueType = ChartValueType.Date OrElse TypeOf x Is DateTime Then
                        x = Convert.ToDateTime(x, CultureInfo.InvariantCulture).ToOADate()
                    End If
                    s.Points.Add(New DataPoint(Convert.ToDouble(x, CultureInfo.InvariantCulture), Convert.ToDouble(y, CultureInfo.InvariantCulture)))
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>
        ''' Sources other than a DataSet, DataTable, DataView or IDataReader yield no rows, so
        ''' DataBind leaves each bound series empty. MS Chart also binds other enumerable sources
        ''' such as lists and arrays.
        ''' </summary>
        Private Shared Iterator Function Rows(ByVal source As Object) As IEnumerable(Of Func(Of String, Object))
            If TypeOf source Is DataSet Then source = DirectCast(source, DataSet).Tables(0)
            If TypeOf source Is DataTable Then source = DirectCast(source, DataTable).DefaultView
            If TypeOf source Is IDataReader Then
                Dim reader As IDataReader = DirectCast(source, IDataReader)
                While reader.Read()
                    Yield Function(column) reader(column)
                End While
            ElseIf TypeOf source Is DataView Then
                For Each row As DataRowView In DirectCast(source, DataView)
                    Yield Function(column) row(column)
                Next
            End If
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each area As ChartArea In ChartAreas
                Dim inArea As List(Of Series) = Series.Where(Function(s) s.ChartArea = area.Name OrElse (s.ChartArea = "" AndAlso area Is ChartAreas(0))).ToList()
                Dim outer As RectangleF = area.Position.Place(New RectangleF(0, 0, Width, Height), New RectangleF(0, 0, 100, 100))
                PaintArea(e.Graphics, area, inArea, area.InnerPlotPosition.Place(outer, New RectangleF(8, 4, 84, 72)))
            Next
        End Sub

        Private Sub PaintArea(ByVal g As Graphics, ByVal area As ChartArea, ByVal inArea As List(Of Series), ByVal plot As RectangleF)
            If Not area.BackColor.IsEmpty Then
                Using back As New SolidBrush(area.BackColor)
                    g.FillRectangle(back, plot)
                End Using
            End If
            Dim points As List(Of DataPoint) = inArea.SelectMany(Function(s) s.Points).ToList()
            If points.Count > 0 Then
                Dim xMin As Double = points.Min(Function(p) p.XValue), xMax As Double = points.Max(Function(p) p.XValue)
                Dim yMin As Double = points.Min(Function(p) p.YValues(0)), yMax As Double = points.Max(Function(p) p.YValues(0))
                ' Only yMin is pulled down to zero, so a series whose values are all negative is
                ' not stretched up to zero. MS Chart's IsStartedFromZero brings zero in from
                ' either side.
                If area.AxisY.IsStartedFromZero Then yMin = Math.Min(0, yMin)
                If xMax = xMin Then xMax = xMin + 1
                If yMax = yMin Then yMax = yMin + 1
                Dim toX As Func(Of Double, Single) = Function(v) CSng(plot.Left + (v - xMin) / (xMax - xMin) * plot.Width)
                Dim toY As Func(Of Double, Single) = Function(v) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)
                ' Y axes: five grid lines with their values on the left (and right when AxisY2 is on).
                For i As Integer = 0 To 4
                    Dim v As Double = Math.Round(yMin + (yMax - yMin) * i / 4, 2)
                    Using grid As New Pen(area.AxisY.MajorGrid.LineColor)
                        g.DrawLine(grid, plot.Left, toY(v), plot.Right, toY(v))
                    End Using
                    Dim text As String = v.ToString(area.AxisY.LabelStyle.Format)
                    ' Y labels are measured and drawn in the control's Font. AxisY.LabelStyle.Font
                    ' is never read, unlike MS Chart, which draws them in that font.
                    Dim size As SizeF = g.MeasureString(text, Font)
                    g.DrawString(text, Font, Brushes.Black, plot.Left - size.Width - 2, toY(v) - size.Height / 2)
                    If area.AxisY2.Enabled = AxisEnabled.True Then g.DrawString(v.ToString(area.AxisY2.LabelStyle.Format), Font, Brushes.Black, plot.Right + 2, toY(v) - size.Height / 2)
                Next
                ' X axis: a grid line and a label at about ten of the first series' points.
                Dim first As Series = inArea.First(Function(s) s.Points.Count > 0)
                Dim labelFont As Font = If(area.AxisX.LabelStyle.Font, Font)
                For i As Integer = 0 To first.Points.Count - 1 Step Math.Max(1, first.Points.Count \ 10)
                    Dim v As Double = first.Points(i).XValue
                    Using grid As New Pen(area.AxisX.MajorGrid.LineColor)
                        g.DrawLine(grid, toX(v), plot.Top, toX(v), plot.Bottom)
                    End Using
                    Dim text As String = If(first.XValueType = ChartValueType.Date, DateTime.FromOADate(v).ToString(area.AxisX.LabelStyle.Format, CultureInfo.InvariantCulture), v.ToString(area.AxisX.LabelStyle.Format))
                    Dim size As SizeF = g.MeasureString(text, labelFont)
                    Dim state As Drawing2D.GraphicsState = g.Save()
                    g.TranslateTransform(toX(v), plot.Bottom + 2)
                    g.RotateTransform(area.AxisX.LabelStyle.Angle)
                    g.DrawString(text, labelFont, Brushes.Black, If(area.AxisX.LabelStyle.Angle < 0, -size.Width, -size.Width / 2), -size.Height / 2 + If(area.AxisX.LabelStyle.Angle = 0, size.Height / 2, 0))
                    g.Restore(state)
                Next
                For Each s As Series In inArea.Where(Function(x) x.Points.Count > 0)
                    Dim line As PointF() = s.Points.Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray()
                    Using pen As New Pen(s.LineColor, s.BorderWidth)
                        If line.Length > 1 Then g.DrawLines(pen, line)
                    End Using
                    If s.MarkerStyle = MarkerStyle.None Then Continue For
                    Using marker As New SolidBrush(If(s.MarkerColor.IsEmpty, s.LineColor, s.MarkerColor))
                        Dim r As Single = s.MarkerSize / 2.0F
                        For Each p As PointF In line
                            g.FillPolygon(marker, {New PointF(p.X, p.Y - r), New PointF(p.X + r, p.Y), New PointF(p.X, p.Y + r), New PointF(p.X - r, p.Y)})
                        Next
                    End Using
                Next
            End If
            Using axis As New Pen(area.AxisX.LineColor)
                g.DrawLine(axis, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using
            Using axis As New Pen(area.AxisY.LineColor)
                g.DrawLine(axis, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            If area.AxisY2.Enabled = AxisEnabled.True Then
                Using axis As New Pen(area.AxisY2.LineColor)
                    g.DrawLine(axis, plot.Right, plot.Top, plot.Right, plot.Bottom)
                End Using
            End If
            ' Legend: each series' line colour and legend text, top right inside the plot.
            Dim top As Single = plot.Top + 2
            For Each s As Series In inArea.Where(Function(x) Legends.Any(Function(l) l.Name = x.Legend))
                Dim legendFont As Font = If(Legends(s.Legend).Font, Font)
                Dim text As String = If(s.LegendText = "", s.Name, s.LegendText)
                Dim size As SizeF = g.MeasureString(text, legendFont)
                Using pen As New Pen(s.LineColor, s.BorderWidth)
                    g.DrawLine(pen, plot.Right - size.Width - 26, top + size.Height / 2, plot.Right - size.Width - 6, top + size.Height / 2)
                End Using
                g.DrawString(text, legendFont, Brushes.Black, plot.Right - size.Width - 4, top)
                top += size.Height
            Next
        End Sub
    End Class

End Namespace

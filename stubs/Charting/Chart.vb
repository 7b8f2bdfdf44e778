' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Chart Mono cannot make
' (Chart.BeginInit throws NotImplementedException). It holds only the members that lorviRix uses
' and draws through ZedGraph: the chart copies its axes, titles and series into its GraphPane
' before it paints or saves an image. Built off Windows only; Windows keeps the framework's assembly.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports ZedGraph

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
    End Enum

    Public Class Chart
        Inherits ZedGraphControl
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Titles As New Collection(Of Title)
        Public ReadOnly Property Series As New SeriesCollection(Me)
        Public Property Palette As ChartColorPalette

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ImageFormat)
            CopyToPane()
            Using image As Bitmap = GraphPane.GetImage()
                image.Save(imageFileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            CopyToPane()
            MyBase.OnPaint(e)
        End Sub

        Private Sub CopyToPane()
            Dim pane As GraphPane = GraphPane
            pane.Title.Text = String.Join(" ", Titles.Select(Function(t) t.Text))
            pane.Title.IsVisible = Titles.Count > 0
            pane.Legend.IsVisible = False
            If ChartAreas.Count > 0 Then
                ChartAreas(0).AxisX.CopyTo(pane.XAxis)
                ChartAreas(0).AxisY.CopyTo(pane.YAxis)
            End If
            pane.CurveList.Clear()
            ' Every series gets this one colour here, unlike the framework's Chart, which gives
            ' each series the next colour of its palette.
            Dim color As Color = If(Palette = ChartColorPalette.Bright, Color.Green, Color.FromArgb(65, 140, 240))
            For Each s As Series In Series
                Dim list As New PointPairList()
                For Each p As DataPoint In s.Points
                    list.Add(p.XValue, p.YValues(0))
                Next
                pane.AddCurve(s.Name, list, color, SymbolType.None)
            Next
            AxisChange()
        End Sub

    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly chart As Chart

        Public Sub New(ByVal chart As Chart)
            Me.chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                ' A name that no series has throws InvalidOperationException from First in this
                ' stub, while the framework's indexer throws ArgumentException.
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Chart = chart
            MyBase.InsertItem(index, item)
        End Sub

    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property Title As String = ""
        Public ReadOnly Property ScaleBreakStyle As New AxisScaleBreakStyle
        Public ReadOnly Property MajorTickMark As New TickMark

        Friend Sub CopyTo(ByVal target As ZedGraph.Axis)
            target.IsVisible = Enabled <> AxisEnabled.False
            target.Title.Text = Title
            target.Scale.MinAuto = Double.IsNaN(Minimum)
            If Not target.Scale.MinAuto Then target.Scale.Min = Minimum
            target.Scale.MaxAuto = Double.IsNaN(Maximum)
            If Not target.Scale.MaxAuto Then target.Scale.Max = Maximum
            target.Scale.MajorStepAuto = Interval = 0
            If Interval <> 0 Then target.Scale.MajorStep = Interval
            target.Scale.MinorStepAuto = MajorTickMark.Interval = 0
            If MajorTickMark.Interval <> 0 Then target.Scale.MinorStep = MajorTickMark.Interval
        End Sub
    End Class

    Public Class AxisScaleBreakStyle
        Public Property Spacing As Double
    End Class

    Public Class TickMark
        Public Property Interval As Double
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Chart As Chart

        ''' <summary>
        ''' Returns nothing in this stub, unlike the framework's AddXY, which returns the index of
        ''' the new point.
        ''' </summary>
        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint(xValue, yValue))
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart?.Invalidate()
        End Sub

    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()

        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String
    End Class

End Namespace

' STAND-IN: Mono ships System.Windows.Forms.DataVisualization with a Chart whose members throw
' NotImplementedException, so the designer's MCV plot cannot even be created there. This is a
' plain stand-in for that chart renderer, compiled into ElmeRix.exe in place of the framework
' assembly: it holds only the members the program sets or calls, keeps the plotted points, and
' draws them as a line over the chart area's back image between the Y axis limits.
Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Stub note: the real chart draws axes, grids, labels and tick marks. OnPaint here draws only
    ''' the first chart area: its back image stretched over the control, or its BackColor, then each
    ''' series as a line. Palette, ChartType, point XValues and the wrap mode are ignored.
    ''' </summary>
    Public Enum DateTimeIntervalType
        Number
    End Enum

    Public Enum TickMarkStyle
        None
    End Enum

    Public Enum TextOrientation
        Rotated90
    End Enum

    Public Enum ChartColorPalette
        Bright
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum ChartImageWrapMode
        Scaled
    End Enum

    Public Class NamedImage
        Public Property Name As String
        Public Property Image As Image

        Public Sub New(name As String, image As Image)
            Me.Name = name
            Me.Image = image
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
    End Class

    Public Class AxisScaleView
        Public Property MinSize As Double
        Public Property MinSizeType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property Interval As Double
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property TickMarkStyle As TickMarkStyle
    End Class

    Public Class Axis
        Public Property LabelStyle As New LabelStyle
        Public Property ScaleView As New AxisScaleView
        Public Property IsLabelAutoFit As Boolean = True
        Public Property MajorGrid As New Grid
        Public Property MajorTickMark As New TickMark
        Public Property MinorTickMark As New TickMark
        Public Property Maximum As Double = Double.NaN
        Public Property Minimum As Double = Double.NaN
        Public Property Interval As Double
        Public Property TextOrientation As TextOrientation
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackImage As String
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property AxisY2 As New Axis
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)

        Default Public Overloads ReadOnly Property Item(name As String) As ChartArea
            Get
                Return Me.First(Function(area) area.Name = name)
            End Get
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Overloads Function Add(ParamArray y() As Double) As DataPoint
            Dim point As New DataPoint With {.XValue = Count + 1, .YValues = y}
            Add(point)
            Return point
        End Function
    End Class

    Public Class Series
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        ''' <summary>
        ''' Black by default here. The real Series leaves Color empty and takes it from the chart's
        ''' Palette.
        ''' </summary>
        Public Property Color As Color = Color.Black
        Public Property MarkerBorderWidth As Integer
        Public Property Name As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New Collection(Of Series)
        Public ReadOnly Property Images As New Collection(Of NamedImage)
        Public Property Palette As ChartColorPalette

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim bounds As Rectangle = ClientRectangle
            Dim backImage As NamedImage = Images.FirstOrDefault(Function(image) image.Name = area.BackImage)
            If backImage IsNot Nothing AndAlso backImage.Image IsNot Nothing Then
                e.Graphics.DrawImage(backImage.Image, bounds)
            Else
                Using brush As New SolidBrush(area.BackColor)
                    e.Graphics.FillRectangle(brush, bounds)
                End Using
            End If
            For Each line As Series In Series
                ' A series is skipped while AxisY.Minimum is NaN or Maximum is not above Minimum.
                ' The real chart treats NaN limits as automatic scaling.
                If line.Points.Count < 2 OrElse Double.IsNaN(area.AxisY.Minimum) OrElse area.AxisY.Maximum <= area.AxisY.Minimum Then Continue For
                Dim corners(line.Points.Count - 1) As PointF
                For index As Integer = 0 To line.Points.Count - 1
                    Dim y As Double = (area.AxisY.Maximum - line.Points(index).YValues(0)) / (area.AxisY.Maximum - area.AxisY.Minimum)
                    corners(index) = New PointF(CSng(bounds.Width * index / (line.Points.Count - 1)), CSng(bounds.Height * y))
                Next
                Using pen As New Pen(line.Color, line.BorderWidth)
                    e.Graphics.DrawLines(pen, corners)
                End Using
            Next
        End Sub
    End Class

End Namespace

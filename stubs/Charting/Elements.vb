' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Chart cannot be created under Mono.
' This file holds the chart elements and their collections; Chart.vb holds the control and its drawing.
Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
    End Enum

    ''' <summary>Base of the elements that collections can find by name.</summary>
    Public Class ChartNamedElement
        Public Property Name As String = ""
        Friend Owner As Chart

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Redraw()
        End Sub
    End Class

    ''' <summary>A list that reports every change through Changed.</summary>
    Public MustInherit Class ChartCollection(Of T As Class)
        Inherits Collection(Of T)

        Protected MustOverride Sub Changed(item As T)

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : Changed(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : Changed(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed(Nothing)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed(Nothing)
        End Sub
    End Class

    ''' <summary>A list of a chart's elements that also takes a name as index; any change redraws the chart.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ChartCollection(Of T)
        Private ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim i = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("No chart element named '" & name & "'.")
                Return Me(i)
            End Get
        End Property

        ''' <summary>
        ''' Names aren't checked for duplicates when elements are added, so IndexOf and the name
        ''' indexer find the first match; the library instead throws ArgumentException when a
        ''' collection gets a second element with the same name.
        ''' </summary>
        Public Overloads Function IndexOf(name As String) As Integer
            For i = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub Changed(item As T)
            If item IsNot Nothing Then item.Owner = owner
            owner.Redraw()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        ''' <summary>Adds a new series with the given name and returns it.</summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis

        Public Sub New()
            AxisX = New Axis(Me)
            AxisY = New Axis(Me)
        End Sub
    End Class

    ''' <summary>Minimum and Maximum are NaN while automatic; Interval is 0 while automatic.</summary>
    Public Class Axis
        Private ReadOnly area As ChartArea
        Private min As Double = Double.NaN, max As Double = Double.NaN, iv As Double
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property LabelStyle As New LabelStyle

        Friend Sub New(area As ChartArea)
            Me.area = area
        End Sub

        Public Property Minimum As Double
            Get
                Return min
            End Get
            Set(value As Double)
                min = value : area.Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return max
            End Get
            Set(value As Double)
                max = value : area.Changed()
            End Set
        End Property

        Public Property Interval As Double
            Get
                Return iv
            End Get
            Set(value As Double)
                iv = value : area.Changed()
            End Set
        End Property
    End Class

    ''' <summary>Interval is NaN (use the axis interval) unless set.</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double = Double.NaN
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Private col As Color = Color.Empty, width As Integer = 1
        ''' <summary>
        ''' Only Color, BorderWidth and changes to Points redraw the chart; setting ChartArea,
        ''' Legend, ChartType, the marker properties or IsVisibleInLegend doesn't redraw it by
        ''' itself, while the library invalidates the chart on each of them.
        ''' </summary>
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' A new series defaults to Line here; in the library the default chart type is Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property IsVisibleInLegend As Boolean = True
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Color As Color
            Get
                Return col
            End Get
            Set(value As Color)
                col = value : Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return width
            End Get
            Set(value As Integer)
                width = value : Changed()
            End Set
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Label As String = ""

        Public Sub New(x As Double, y As Double)
            XValue = x
            YValues = {y}
        End Sub
    End Class

    ''' <summary>The points of one series; adding or removing points redraws the chart.</summary>
    Public Class DataPointCollection
        Inherits ChartCollection(Of DataPoint)
        Private ReadOnly series As Series

        Friend Sub New(series As Series)
            Me.series = series
        End Sub

        ''' <summary>Adds a point and returns its index.</summary>
        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        Protected Overrides Sub Changed(item As DataPoint)
            series.Changed()
        End Sub
    End Class

End Namespace

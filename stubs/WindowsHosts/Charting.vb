' Stand-in for the chart control of System.Windows.Forms.DataVisualization (ReVisitRate), whose
' Mono build throws NotImplementedException. A plain stand-in: it keeps the chart areas, legends,
' titles and series that the program sets, and DataBind copies the bound table into each
' series' points; it draws no chart.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartColorPalette
        None
    End Enum
    Public Enum SeriesChartType
        StackedColumn100
    End Enum
    Public Enum GradientStyle
        None
    End Enum
    Public Enum BorderSkinStyle
        None
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String
    End Class

    ' Elements found by index or by name; Add(name) makes a new one.
    Public Class NamedList(Of T As {ChartNamedElement, New})
        Inherits List(Of T)
        Public Overloads Function Add(name As String) As T
            Dim x As New T With {.Name = name}
            Add(x)
            Return x
        End Function
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Find(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class
    Public Class Axis
        Public Property Title As String
        Public Property Maximum As Double = Double.NaN
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
    End Class
    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class
    Public Class Legend
        Inherits ChartNamedElement
    End Class
    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class
    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public ReadOnly Property Points As New List(Of DataPoint)
    End Class
    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedList(Of ChartArea)
        Public ReadOnly Property Legends As New NamedList(Of Legend)
        Public ReadOnly Property Series As New NamedList(Of Series)
        Public ReadOnly Property Titles As New List(Of String)
        Public ReadOnly Property Annotations As New List(Of Object)
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color()
        Public Property BackGradientStyle As GradientStyle
        Public Property DataSource As Object

        ' Each series takes one point per row of the bound table: its X member as the label and
        ' its Y members as the values.
        Public Sub DataBind()
            Dim table As DataTable = If(TypeOf DataSource Is DataSet, CType(DataSource, DataSet).Tables(0), TryCast(DataSource, DataTable))
            For Each s In Series
                s.Points.Clear()
                If table Is Nothing Then Continue For
                For Each row As DataRow In table.Rows
                    s.Points.Add(New DataPoint With {
                        .AxisLabel = Convert.ToString(row(s.XValueMember)),
                        .YValues = s.YValueMembers.Split(","c).Select(Function(m) If(IsDBNull(row(m.Trim())), 0.0, Convert.ToDouble(row(m.Trim())))).ToArray()})
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

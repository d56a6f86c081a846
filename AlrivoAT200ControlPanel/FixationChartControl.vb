' Shows fixation charts as ListView rows and gives the base ChartControl the fixation-specific
' chart and editing form it asks for through these overrides.
Imports Alrivo.AT200
Imports Alrivo.Controls

Public Class FixationChartControl
    Inherits ChartControl

#Region "Construction and Destruction"
    Shared Sub New()
        ' The shared constructor runs once, before the first instance. It registers
        ' ChartControlChangeHandler as the change handler for this type.
        Alrivo.Controls.ChangeHandler.Register(GetType(FixationChartControl), GetType(ChartControl.ChartControlChangeHandler))
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

#End Region

#Region "Implementation"

    Protected Overrides Sub AddChartItem(ByVal sChart As Chart)
        Dim lItem As New ListViewItem(sChart.Name)
        lItem.SubItems.Add(sChart.FileName)
        ' CType throws InvalidCastException for any other Chart subtype. The AutoDisplay column
        ' therefore relies on charts coming from NewChart.
        lItem.SubItems.Add(CStr(CType(sChart, FixationChart).AutoDisplay))
        Me.mcChartList.Items.Add(lItem)
    End Sub

    Protected Overrides Function NewChartForm() As ChartForm
        Return New FixationChartForm()
    End Function

    Protected Overrides Function NewChart() As Chart
        Return New FixationChart
    End Function
#End Region

End Class

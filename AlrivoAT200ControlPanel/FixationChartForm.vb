' Edits a FixationChart through a modal dialog. Edit loads the name, file name and AutoDisplay
' flag into the controls, and OnApply writes them back. OnApply uses mChart, which only Edit sets,
' so Edit must run first.
Imports Alrivo.AT200
Imports Alrivo.Controls

Public Class FixationChartForm
    Inherits ChartForm

#Region "Construction and Destruction"
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

#End Region

#Region "Public Methods and Properties"
    ''' <summary>
    ''' Edit the given chart by presenting the modal
    ''' form 
    ''' </summary>
    Public Overrides Function Edit(ByVal sChart As Chart, ByVal sParent As IWin32Window) As Boolean
        ' The cast throws if sChart is not a FixationChart. The chart is kept so that OnApply can
        ' update this same object.
        mChart = CType(sChart, FixationChart)
        mcNameText.Text = mChart.Name
        mcFileNameText.Text = mChart.FileName
        mcAutoDisplayCheck.Checked = mChart.AutoDisplay
        ' Returns True only when the dialog closes with OK.
        Return Me.ShowDialog(sParent) = DialogResult.OK
    End Function

#End Region

#Region "Implementation"

    ''' <summary>
    ''' Overwrites all three fields on the chart given to Edit, with no validation of the text.
    ''' </summary>
    Protected Overrides Sub OnApply()
        mChart.Name = mcNameText.Text
        mChart.FileName = mcFileNameText.Text
        mChart.AutoDisplay = mcAutoDisplayCheck.Checked
    End Sub

    Private mChart As FixationChart

#End Region

End Class

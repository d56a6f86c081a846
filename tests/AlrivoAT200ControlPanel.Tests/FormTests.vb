Imports System.Reflection
Imports Infralution.Licensing.Forms

' The tests share MainModule.VFT and the open forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared plumbing of the tests: each starts on a new temp HOME with a fresh tester in MainModule.VFT,
''' and answers the modal forms it opens through a timer that runs in their message loop.
''' </summary>
Public MustInherit Class FormTests
  Implements IDisposable

  ''' <summary>The modal forms met so far, in order (message boxes too: their Text is the title).</summary>
  Protected mShown As New List(Of Form)
  Private mAnswers As New Queue(Of Action(Of Form))
  Private WithEvents mTimer As New Timer With {.Interval = 50}
  Private mLast As Form
  Private mLastTime As Date
  Private mError As Exception

  ''' <summary>
  ''' A run starts as a new user on the first day of the trial: test.runsettings gives the test host a
  ''' HOME of its own, whose registry is cleared here.
  ''' </summary>
  Shared Sub New()
    Dim lRegistry As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono")
    If lRegistry.StartsWith("/tmp/AlrivoAT200ControlPanel.Tests") AndAlso Directory.Exists(lRegistry) Then Directory.Delete(lRegistry, True)
  End Sub

  Protected Sub New()
    Environment.SetEnvironmentVariable("HOME", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString()))
    Environment.SetEnvironmentVariable("AT200_DONGLE", Nothing)
    VFT = New VisualFunctionTester()
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    mTimer.Stop()
    For Each lForm As Form In New ArrayList(Application.OpenForms)
      lForm.Close()
    Next
    If VFT IsNot Nothing Then VFT.Dispose()
    VFT = Nothing
    Environment.SetEnvironmentVariable("AT200_DONGLE", Nothing)
    Dim lHome As String = Environment.GetEnvironmentVariable("HOME")
    If Directory.Exists(lHome) Then Directory.Delete(lHome, True)
    If mError IsNot Nothing Then Throw mError
  End Sub

#Region "Modal Forms"

  ''' <summary>
  ''' Each modal form that comes on top gets the next answer; one with no answer left is closed.
  ''' </summary>
  Protected Sub Answer(ByVal ParamArray sAnswers() As Action(Of Form))
    For Each lAnswer As Action(Of Form) In sAnswers
      mAnswers.Enqueue(lAnswer)
    Next
    mTimer.Start()
  End Sub

  Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
    Dim lTop As Form = Nothing
    For Each lForm As Form In Application.OpenForms
      If lForm.Modal AndAlso lForm.Visible Then lTop = lForm
    Next
    If lTop Is Nothing Then Return
    If lTop Is mLast Then
      ' A form left open by its answer is closed after a while, so a failing test ends.
      If Date.Now > mLastTime.AddSeconds(10) Then lTop.Close()
      Return
    End If
    mLast = lTop
    mLastTime = Date.Now
    mShown.Add(lTop)
    Try
      If mAnswers.Count > 0 Then mAnswers.Dequeue()(lTop) Else CloseForm(lTop)
    Catch ex As Exception
      mError = ex
      CloseForm(lTop)
    End Try
  End Sub

  ''' <summary>
  ''' Clicks once the timer's tick is over, as the click may open another modal form.
  ''' </summary>
  Protected Shared Function Click(ByVal sName As String) As Action(Of Form)
    Return Sub(f) f.BeginInvoke(New MethodInvoker(Sub() Ctl(Of Button)(f, sName).PerformClick()))
  End Function

  ''' <summary>
  ''' Closes a form; the evaluation dialog by Continue, as closing it otherwise ends the process.
  ''' </summary>
  Protected Shared ReadOnly CloseForm As Action(Of Form) = _
    Sub(f) If TypeOf f Is EvaluationDialog Then Click("mcContinueButton")(f) Else f.Close()

#End Region

#Region "Members"

  ''' <summary>
  ''' A control by its field name, also a Protected one of a base form (those have no Name), or a
  ''' Private field of a module when sOwner is its type.
  ''' </summary>
  Protected Shared Function Ctl(Of T)(ByVal sOwner As Object, ByVal sName As String) As T
    Dim lFlags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    Dim lType As Type = If(TypeOf sOwner Is Type, sOwner, sOwner.GetType())
    Do While lType.GetMember(sName, lFlags).Length = 0
      lType = lType.BaseType
    Loop
    Dim lMember As MemberInfo = lType.GetMember(sName, lFlags)(0)
    If TypeOf lMember Is FieldInfo Then Return CType(lMember, FieldInfo).GetValue(sOwner)
    Return CType(lMember, PropertyInfo).GetValue(sOwner, Nothing)
  End Function

  ''' <summary>
  ''' A Private member of MainModule that the job reaches only through Main.
  ''' </summary>
  Protected Shared Function CallMain(ByVal sName As String, ByVal ParamArray sArgs() As Object) As Object
    Return GetType(MainModule).GetMethod(sName, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, sArgs)
  End Function

  Protected Shared Sub Press(ByVal sForm As Control, ByVal sButton As String, Optional ByVal sTimes As Integer = 1)
    For lIndex As Integer = 1 To sTimes
      Ctl(Of Button)(sForm, sButton).PerformClick()
    Next
  End Sub

  ''' <summary>The settings a restart would read.</summary>
  Protected Shared Function Reloaded() As VisualFunctionTester
    Reloaded = New VisualFunctionTester()
    Reloaded.Dispose()
  End Function

  ''' <summary>A row of a chart list as its cells' texts, each followed by a space.</summary>
  Protected Shared Function Row(ByVal sCharts As ChartControl, ByVal sIndex As Integer) As String
    Row = ""
    For Each lCell As ListViewItem.ListViewSubItem In Ctl(Of ListView)(sCharts, "mcChartList").Items(sIndex).SubItems
      Row &= lCell.Text & " "
    Next
  End Function

#End Region

End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's modal windows from inside their message loops: message boxes get Answer
''' (their text goes to Messages), other dialogs the actions queued by OnDialog, in the order they
''' open. A scale stand-in folder of its own is made for each test.
''' </summary>
Public Class Modals
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public ReadOnly ScaleDir As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly actions As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New()
        Environment.SetEnvironmentVariable("SCALE_DIR", ScaleDir)
        timer.Start()
    End Sub

    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        actions.Enqueue(Sub(f) act(CType(f, T)))
    End Sub

    ''' <summary>Writes the stand-in scale's state file.</summary>
    Public Sub Scale(ByVal ParamArray settings() As String)
        IO.Directory.CreateDirectory(ScaleDir)
        IO.File.WriteAllLines(IO.Path.Combine(ScaleDir, "scale.txt"), settings)
    End Sub

    ''' <summary>Lets the message loop run until the condition holds (at most ten seconds).</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = Now.AddSeconds(10)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            ElseIf actions.Count > 0 Then
                Dim act = actions.Dequeue()
                f.BeginInvoke(New Action(Sub() act(f)))
            End If
        Next
    End Sub

    ''' <summary>Closes what the test left open, so that no window of it works on in the next test.</summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class

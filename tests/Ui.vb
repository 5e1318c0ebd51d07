Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: answers the message boxes that the program opens during a test (Mono's MsgBox is a
''' modal form, run on the test's own thread), keeping their texts, and pumps the form messages.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Poll As Timer

    ''' <summary>Starts answering message boxes with the given button, clearing the kept texts.</summary>
    Public Sub Answering(Optional result As DialogResult = DialogResult.OK)
        Messages.Clear()
        Answer = result
        If Poll Is Nothing Then
            Poll = New Timer With {.Interval = 50}
        End If
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim textField = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(f.Text & ": " & CStr(textField?.GetValue(f)))
                f.DialogResult = Answer
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs look on the form of type T once open() has shown it modally, then closes it if still open.</summary>
    Public Sub OnScreen(Of T As Form)(open As Action, look As Action(Of T))
        Dim failed As Exception = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                       If f Is Nothing OrElse Not f.Visible Then Exit Sub
                                       timer.Stop()
                                       Try
                                           look(f)
                                       Catch ex As Exception
                                           failed = ex
                                       End Try
                                       If Not f.IsDisposed Then f.Close()
                                   End Sub
            timer.Start()
            open()
        End Using
        If failed IsNot Nothing Then Throw New Exception(failed.Message, failed)
    End Sub

    ''' <summary>A key or mouse button as the user gives it: the control's own event.</summary>
    Public Sub Raise(c As Control, e As EventArgs)
        Dim name = If(TypeOf e Is KeyEventArgs, "OnKeyDown", "OnMouseDown")
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Runs the form message loop for the given time.</summary>
    Public Sub Pump(Optional ms As Integer = 200)
        Dim until = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>The program's folder, where it keeps its settings and records.</summary>
    Public Function AppDir() As String
        Return BBINGO7.My.Application.Info.DirectoryPath
    End Function
End Module

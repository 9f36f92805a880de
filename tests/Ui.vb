' Test helper shared by the parts' tests: runs a test's body on a thread of its own (so that each
' test gets fresh default form instances, as at a program start), closes the message boxes that the
' program shows on the way and keeps their texts, and clicks controls the way a user would.
Imports System.Reflection
Imports System.Threading

Public Module Ui
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler closer.Tick, AddressOf CloseMessageBoxes
                closer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
                closer.Stop()
            End Sub)
        Messages.Clear()
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    ' A click as the user makes it: the control's own OnClick, which raises Click, also on a hidden form.
    Public Sub Click(ByVal target As Object)
        target.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
        Application.DoEvents()
    End Sub
End Module

' Test helper shared by the parts' tests: runs a test's body on a thread of its own (so that each
' test gets fresh default form instances, as at a program start), closes the message boxes that the
' program shows on the way and keeps their texts, and clicks controls the way a user would.
Imports System.Reflection
Imports System.Threading

Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    ' How the next message box is answered, the path that the next file dialog is given (Nothing
    ' cancels it), and what is done in a dialog (by form name or type name) once it shows.
    Public Answer As DialogResult
    Public FileName As String
    Private ReadOnly inDialog As New Dictionary(Of String, Action(Of Form))
    Private dialogFailure As Exception
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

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
        inDialog.Clear()
        dialogFailure = Nothing
        Answer = DialogResult.Yes
        FileName = Nothing
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure Is Nothing Then failure = dialogFailure
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Public Sub OnDialog(ByVal formName As String, ByVal action As Action(Of Form))
        inDialog(formName) = action
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = Answer
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim owner As Object = f.GetType().GetField("owner", Hidden).GetValue(f)
                If TypeOf owner Is FileDialog AndAlso FileName IsNot Nothing Then
                    CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner), ComboBox).Text = FileName
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Hidden).Invoke(owner, {Nothing, EventArgs.Empty})
                Else
                    f.DialogResult = If(TypeOf owner Is FileDialog, DialogResult.Cancel, DialogResult.OK)
                End If
            ElseIf inDialog.ContainsKey(f.Name) OrElse inDialog.ContainsKey(f.GetType().Name) Then
                Dim key = If(inDialog.ContainsKey(f.Name), f.Name, f.GetType().Name)
                Dim action As Action(Of Form) = inDialog(key)
                inDialog.Remove(key)
                ' Run from the dialog's message loop, not inside this tick, so that the message
                ' boxes and dialogs it opens are answered too.
                Dim dialog As Form = f
                f.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            action(dialog)
                        Catch ex As Exception
                            dialogFailure = ex
                            dialog.Close()
                        End Try
                    End Sub))
            End If
        Next
    End Sub

    ' Types a value into a grid cell the way a user does: begins the edit, types into the grid's
    ' editing control and confirms by moving to another cell of the row; a refused value
    ' (Cancel) keeps the cell in edit.
    Public Sub TypeIntoCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.CurrentCell = grid.Rows(row).Cells(If(column = 0, 1, 0))
        Application.DoEvents()
    End Sub

    ' Each visible control of a form, as laid out, inside the form's client area.
    Public Sub AllInside(ByVal f As Form)
        For Each c As Control In f.Controls
            If c.Visible Then Assert.True(c.Right <= f.ClientSize.Width AndAlso c.Bottom <= f.ClientSize.Height, f.Name & "." & c.Name & " " & c.Bounds.ToString() & " outside " & f.ClientSize.ToString())
        Next
    End Sub

    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, Hidden, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ' Runs a test body that prints to the stand-in PDF printer and gives the text of the PDF that
    ' lands in ~/PDF (Nothing when none comes).
    Public Function PrintedText(ByVal body As Action) As String
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder).Length, 0)
        Run(body)
        For i = 1 To 60
            If IO.Directory.Exists(folder) AndAlso IO.Directory.GetFiles(folder).Length > before Then
                Threading.Thread.Sleep(1000)
                Dim pdf = IO.Directory.GetFiles(folder).OrderBy(Function(x) IO.File.GetLastWriteTime(x)).Last()
                Dim reader = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return reader.StandardOutput.ReadToEnd()
            End If
            Threading.Thread.Sleep(500)
        Next
        Return Nothing
    End Function

    ' A click as the user makes it: the control's own OnClick, which raises Click, also on a hidden form.
    Public Sub Click(ByVal target As Object)
        target.GetType().GetMethod("OnClick", Hidden, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
        Application.DoEvents()
    End Sub
End Module

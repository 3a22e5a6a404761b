Imports System.Reflection

''' <summary>
''' Answers the message boxes and file dialogs that the program opens while it lives, as a user
''' would: a box with only OK gets OK; a Yes/No box and a file dialog take the next answer ("Yes",
''' "No", a file name or "Cancel"; Cancel when none is left). Shown keeps the texts of the boxes
''' and the titles of the file dialogs.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As Queue(Of String)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As String)
        Me.answers = New Queue(Of String)(answers)
        timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not form.Visible Then Continue For
            Dim buttons = form.Controls.OfType(Of Button).ToList()
            Select Case form.GetType().Name
                Case "MessageBoxForm"
                    Shown.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                    Dim reply As String = If(buttons.Any(Function(b) b.Text = "OK"), "OK", answers.Dequeue())
                    buttons.First(Function(b) b.Text = reply).PerformClick()
                Case "DialogForm"
                    Shown.Add(form.Text)
                    Dim reply As String = If(answers.Count > 0, answers.Dequeue(), "Cancel")
                    If reply <> "Cancel" Then
                        AllControls(form).OfType(Of ComboBox).First(Function(c) c.Text = "").Text = reply
                        reply = If(buttons.Any(Function(b) b.Text = "Open"), "Open", "Save")
                    End If
                    AllControls(form).OfType(Of Button).First(Function(b) b.Text = reply).PerformClick()
            End Select
        Next
    End Sub

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In AllControls(child)
                Yield grandchild
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

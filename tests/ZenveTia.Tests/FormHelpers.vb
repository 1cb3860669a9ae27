Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts frmMain as the program does, reads its private fields, and closes the modal windows that
''' a step opens (MsgBox, the About dialog) so that no test hangs.
''' </summary>
Public Module FormHelpers
    Public ReadOnly SettingsFile As String = Application.ExecutablePath & ".Settings"

    Public Function StartForm() As ZenveTia.frmMain
        Dim f As New ZenveTia.frmMain()
        f.Show()
        Return f
    End Function

    ''' <summary>Lets the form handle its messages until the condition holds, for 5 seconds at most.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean))
        Dim until = Now.AddSeconds(5)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Public Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

    ''' <summary>Runs the step and closes each modal window it opens; returns what each one said.</summary>
    Public Function CloseModals(ByVal stepToRun As Action) As List(Of String)
        Dim said As New List(Of String)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each modal As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Not before.Contains(modal) AndAlso modal.Modal Then
                                            said.Add(ModalText(modal))
                                            If modal.AcceptButton Is Nothing Then
                                                modal.DialogResult = DialogResult.OK
                                            Else
                                                modal.AcceptButton.PerformClick()
                                            End If
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            stepToRun()
        Finally
            closer.Dispose()
        End Try
        Return said
    End Function

    Private Function ModalText(ByVal modal As Form) As String
        Dim message = modal.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If message IsNot Nothing Then Return modal.Text & ": " & message.GetValue(modal)
        Return modal.Text & ": " & AllText(modal)
    End Function

    Private Function AllText(ByVal parent As Control) As String
        Return String.Join(" ", parent.Controls.Cast(Of Control)().Select(Function(c) c.Text & " " & AllText(c)))
    End Function
End Module

Imports System.Reflection

' Opens Form1 as the program does and reaches its private handlers.
Public Module FormHarness

    ' The main form comes from the program's own start, My.Application. The data paths are
    ' relative to the working directory, so the tests run from the output folder that holds
    ' option_d, zikoku_d and program. The timers are stopped: each test ticks the handlers itself.
    Public Function OpenForm() As Form1
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        Dim start As New Global.WindowsApplication1.My.MyApplication()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        start.GetType().GetMethod("OnCreateMainForm", flags).Invoke(start, Nothing)
        Dim form = CType(start.GetType().GetProperty("MainForm", flags).GetValue(start), Form1)
        form.Show()
        For Each timer In {form.Timer1_Zikoku, form.Timer2_Zikoku, form.Timer3_COM, form.Timer4_USART, form.Timer5_Pow, form.Timer6_Tx}
            timer.Enabled = False
        Next
        Return form
    End Function

    ' Calls a private Sub of Form1; a handler gets Nothing for its sender and arguments.
    Public Sub CallPrivate(form As Form1, name As String)
        Dim method = GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        method.Invoke(form, New Object(method.GetParameters().Length - 1) {})
    End Sub

    Public Sub Tick(form As Form1, handler As String, Optional times As Integer = 1)
        For i = 1 To times
            CallPrivate(form, handler)
        Next
    End Sub

    ' Runs an action that shows a modal message box, closes the box and returns its caption
    ' (Nothing when none showed).
    Public Function CloseMessageBox(action As Action) As String
        Dim caption As String = Nothing
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If Not TypeOf box Is Form1 Then
                        closer.Stop()
                        caption = box.Text
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        action()
        closer.Stop()
        Return caption
    End Function

End Module

' Each test gets the main form afresh, closed with its port after the test.
Public MustInherit Class FormFixture

    Protected form As Form1

    <SetUp>
    Public Sub OpenMainForm()
        form = OpenForm()
    End Sub

    <TearDown>
    Public Sub CloseMainForm()
        form.SerialPort1.Close()
        form.Close()
    End Sub

End Class

Imports System.Reflection
Imports System.Threading
Imports nornenor.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on its own STA thread, where MainFrm's default instance is new, as the program
''' itself meets it, and answers the modal dialogs that a test reaches.
''' </summary>
Module Ui

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    body()
                Catch e As Exception
                    failure = e
                Finally
                    MyProject.Forms.MainFrm = Nothing
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The default instance, shown, so that its Load has run.</summary>
    Function Main() As MainFrm
        Dim form = MyProject.Forms.MainFrm
        If Not form.Visible Then form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Does action, which opens a modal dialog, and answers that dialog: reply is typed into its
    ''' text field and accepted, or, when Nothing, the dialog is cancelled. Gives the dialog's
    ''' caption and message as "caption: message".
    ''' </summary>
    Function Answer(action As Action, reply As String) As String
        Dim seen As String = Nothing
        Dim ticker As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler ticker.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If dialog.Modal Then
                        ticker.Stop()
                        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen = dialog.Text & ": " & If(message Is Nothing, "", CStr(message.GetValue(dialog)))
                        Dim field = TextField(dialog)
                        If reply IsNot Nothing AndAlso field IsNot Nothing Then field.Text = reply
                        If reply Is Nothing AndAlso dialog.CancelButton IsNot Nothing Then
                            dialog.CancelButton.PerformClick()
                        ElseIf dialog.AcceptButton IsNot Nothing Then
                            dialog.AcceptButton.PerformClick()
                        Else
                            dialog.Close()
                        End If
                        Exit For
                    End If
                Next
            End Sub
        ticker.Start()
        action()
        ticker.Dispose()
        Return seen
    End Function

    Private Function TextField(parent As Control) As Control
        For Each child As Control In parent.Controls
            If TypeOf child Is TextBox OrElse (TypeOf child Is ComboBox AndAlso CType(child, ComboBox).DropDownStyle = ComboBoxStyle.DropDown) Then Return child
            Dim found = TextField(child)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Lets the form's timers run until done is true, or fails after five seconds.</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do Until done()
            If DateTime.Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

End Module

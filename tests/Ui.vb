''' <summary>
''' Drives the program's windows as a person would: pumps the message loop, presses buttons by their
''' caption and answers the program's message boxes.
''' </summary>
Friend Module Ui
    ''' <summary>The texts of the message boxes answered since the last Answer call.</summary>
    Friend ReadOnly Messages As New List(Of String)
    Private answerWith As String
    Private watcher As Timer

    ''' <summary>Answers each message box from now on with the named button.</summary>
    Friend Sub Answer(ByVal button As String)
        answerWith = button
        Messages.Clear()
        If watcher Is Nothing Then
            watcher = New Timer With {.Interval = 50}
            AddHandler watcher.Tick, AddressOf AnswerOpenBoxes
            watcher.Start()
        End If
    End Sub

    Private Sub AnswerOpenBoxes(sender As Object, e As EventArgs)
        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
            box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answerWith).PerformClick()
        Next
    End Sub

    ''' <summary>Runs the message loop until the condition holds; fails after 20 seconds.</summary>
    Friend Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        Do Until condition()
            If Date.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Friend Sub Press(ByVal form As Form, ByVal caption As String)
        form.Controls.OfType(Of Button)().Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>Closes every open window, answering No when the main window asks to save.</summary>
    Friend Sub CloseAll()
        Answer("No")
        For Each form In Application.OpenForms.OfType(Of Form)().ToList()
            form.Close()
        Next
        PumpUntil(Function() Application.OpenForms.Count = 0)
    End Sub

    Friend Function Encrypt(ByVal text As String) As String
        Return NetworkHelper.Encryptor.EncryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, text)
    End Function

    Friend Function Decrypt(ByVal text As String) As String
        Return NetworkHelper.Encryptor.DecryptString(NetworkHelper.EncryptionProvider, NetworkHelper.EncryptionPassword, text)
    End Function
End Module

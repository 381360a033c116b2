Imports System.IO

''' <summary>
''' Answers the modal forms that a click opens, so that no test waits for a person: a timer ticks
''' inside their message loops and hands each new form at the top to the next answer in turn.
''' A form with no answer left is closed, and the test fails.
''' </summary>
Module Dialogs

    Sub Answer(ByVal click As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim done As Integer = 0
        Dim last As Form = Nothing
        Dim failure As Exception = Nothing
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If Not top.Modal OrElse Not top.Visible OrElse top Is last Then Exit Sub
                               last = top
                               If done = answers.Length Then
                                   failure = New Exception("No answer for the form " & top.Text)
                                   top.Close()
                                   Exit Sub
                               End If
                               done += 1
                               Dim Reply As Action(Of Form) = answers(done - 1)
                               ' Posted, not called, so that the timer goes on ticking in a dialog that the reply opens.
                               top.BeginInvoke(Sub()
                                                   Try
                                                       Reply(top)
                                                   Catch ex As Exception
                                                       failure = ex
                                                       top.Close()
                                                   End Try
                                               End Sub)
                           End Sub
        T.Start()
        Try
            click()
        Finally
            T.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Assert.Equal(answers.Length, done)
    End Sub

    ''' <summary>The text of a message box, as Mono's MessageBox form holds it.</summary>
    Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    ''' <summary>An answer that reads a message box into Text and closes it.</summary>
    Function Message(ByVal Text As List(Of String)) As Action(Of Form)
        Return Sub(box)
                   Text.Add(MessageText(box))
                   box.Close()
               End Sub
    End Function

    ''' <summary>Types a file name into Mono's open or save dialog and confirms it.</summary>
    Sub ChooseFile(ByVal dialog As Form, ByVal FileName As String)
        dialog.Controls.OfType(Of ComboBox)().Single(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer

    ''' <summary>What native code writes on standard error while click runs.</summary>
    Function StdErr(ByVal click As Action) As String
        Dim Fn As String = Path.GetTempFileName()
        Dim Saved As Integer = dup(2)
        Using S As New FileStream(Fn, FileMode.Open, FileAccess.Write)
            dup2(S.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                click()
            Finally
                dup2(Saved, 2)
            End Try
        End Using
        Return File.ReadAllText(Fn)
    End Function

    ''' <summary>Makes a file of the kind the extension names (.png, .ico, .wav, else the bytes 1 2 3) in a new folder.</summary>
    Function NewFile(ByVal Ext As String) As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim Fn As String = Path.Combine(Dir, "file" & Ext)
        Select Case Ext
            Case ".png"
                Using B As New Bitmap(4, 3)
                    B.SetPixel(1, 1, Color.Red)
                    B.Save(Fn, Imaging.ImageFormat.Png)
                End Using
            Case ".ico"
                ' One 16x16 32-bit image: the directory, its entry, a BITMAPINFOHEADER of double
                ' height, the pixels and the AND mask.
                Using W As New BinaryWriter(File.Create(Fn))
                    W.Write(New Short() {0, 1, 1}.SelectMany(AddressOf BitConverter.GetBytes).ToArray())
                    W.Write(New Byte() {16, 16, 0, 0}) : W.Write(CShort(1)) : W.Write(CShort(32)) : W.Write(40 + 1024 + 64) : W.Write(22)
                    W.Write(40) : W.Write(16) : W.Write(32) : W.Write(CShort(1)) : W.Write(CShort(32))
                    W.Write(New Byte(23) {})
                    For I As Integer = 1 To 256 : W.Write(&HFF0000FF) : Next
                    W.Write(New Byte(63) {})
                End Using
            Case ".wav"
                ' 8 kHz, 8-bit mono PCM with eight samples.
                Using W As New BinaryWriter(File.Create(Fn))
                    W.Write("RIFF".ToCharArray()) : W.Write(44) : W.Write("WAVEfmt ".ToCharArray()) : W.Write(16)
                    W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(8000) : W.Write(8000) : W.Write(CShort(1)) : W.Write(CShort(8))
                    W.Write("data".ToCharArray()) : W.Write(8) : W.Write(New Byte() {128, 160, 128, 96, 128, 160, 128, 96})
                End Using
            Case Else
                File.WriteAllBytes(Fn, New Byte() {1, 2, 3})
        End Select
        Return Fn
    End Function

End Module

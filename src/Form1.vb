' A Windows form that translates the text between tags in a chosen file through a web translation
' service and saves the result next to it. Translate checks the languages and path, locks the
' controls, then scans the file for each begin tag. For each one, midReturn extracts the sentence
' between the start and stop tags and translateSentence fetches its translation, which is spliced
' back into the text. The new text is written only if every sentence succeeds.
Imports System.IO
Partial Public Class Form1

    Private Sub browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            filePath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        status.Text = "Ready!"

    End Sub
    ''' <summary>
    ''' Finds first at or after offset and returns the trimmed text up to the next last. For
    ''' example, with total "&lt;a&gt;hi&lt;/a&gt;", first "&lt;a&gt;" and last "&lt;/a&gt;", pos1
    ''' is 3 and Mid(total, 4, 2) gives "hi". A missing last makes the length -1, which Mid rejects.
    ''' </summary>
    Function midReturn(ByRef total As String, ByVal first As String, ByVal last As String, ByVal offset As Integer)
        Dim pos1 As Integer = total.IndexOf(first, offset) + first.Length
        Return Trim(Mid(total, pos1 + 1, total.Substring(pos1).IndexOf(last)))
    End Function
    Function countLines(ByVal stringa As String) As Integer


        Return stringa.Split(Environment.NewLine).Length

    End Function
    Dim Result As String
    Private Sub trans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trans.Click

        If sourceLanguage.SelectedIndex = -1 Or destLanguage.SelectedIndex = -1 Then
            MsgBox("First select source and dest language")
            Exit Sub
        End If

        If filePath.Text = "" Then
            MsgBox("Start selecting the file to translate")
            Exit Sub
        End If

        Dim total As String
        Dim sentence As String = ""
        ' The loop reads the path, tags and languages as it goes, so they and Translate stay
        ' disabled until it ends.
        For Each input As Control In Controls
            ' The status strip stays enabled so progress text remains visible.
            If input IsNot StatusStrip1 Then input.Enabled = False
        Next

        Try
            Using stream As StreamReader = New StreamReader(filePath.Text)

                total = stream.ReadToEnd
                stream.Close()
            End Using
            Dim pos As Integer = 0
            Dim offset As Integer = 0
            Dim counter As Integer = 0

            ' pos sits just past the previous begin tag, so each pass finds the next one.
            While pos < total.Length - 1

                pos = total.IndexOf(beginTag.Text, pos)

                If pos = -1 Then Exit While

                pos += beginTag.Text.Length

                ' offset is the count of characters up to and including the start tag, used as the
                ' cut point below.
                offset = total.IndexOf(startTag.Text, pos) + startTag.Text.Length

                sentence = midReturn(total, startTag.Text, stopTag.Text, pos)


                Dim translated_sentence As String = translateSentence(sentence)

                If translated_sentence = "zendetorError" Then
                    MsgBox("process aborted by user")
                    Exit Sub
                End If
                ' Keeps the prefix through the start tag and resumes at the stop tag. With
                ' "B<s>hi</s>", offset is 4, giving "B<s>" + translation + "</s>".
                total = Mid(total, 1, offset) & translated_sentence & Mid(total, total.IndexOf(stopTag.Text, offset) + 1)

                counter += 1
                ' total.Length changes as translations replace sentences, so the shown total can
                ' shift.
                status.Text = "Processed " & pos & " characters of " & total.Length & " total"
                ' DoEvents repaints the status.
                Application.DoEvents()

            End While

        Catch ex As Exception
            ' Exiting here skips the write, so a failed run leaves no "_new" file.
            status.Text = "May be tag was not found. Raw Error: " & ex.Message
            Exit Sub
        Finally
            For Each input As Control In Controls
                input.Enabled = True
            Next
        End Try

        ' Reached only when no sentence was cancelled and nothing threw. The source file itself is
        ' left untouched.
        Using writer As StreamWriter = New StreamWriter(filePath.Text + "_new")
            writer.Write(total)
            writer.Close()
        End Using
        MsgBox("File saved in the same folder, adding the tag _NEW at the end of the file name." & vbCrLf & "Now you just need to backup the old file and rename the new file with its original name")
        status.Text = "Ready!"


    End Sub

    ''' <summary>
    ''' Asks the translation service named by the "translateUrl" setting for the sentence in the
    ''' chosen languages. Returns "zendetorError" when the user cancels after an error.
    ''' </summary>
    Function translateSentence(ByVal sentence As String) As String
        ' Each language list entry's first space-separated word is sent as the language code, for
        ' example "en" from "en English".
        Dim url As String = ConfigurationManager.AppSettings("translateUrl") & "&q=" & Uri.EscapeDataString(sentence) & _
            "&source=" & sourceLanguage.Text.Split(" "c)(0) & "&target=" & destLanguage.Text.Split(" "c)(0) & "&format=text"
        ' Retries the same request until it succeeds or the user picks Cancel.
        Do
            Try
                Using client As New WebClient
                    client.Encoding = System.Text.Encoding.UTF8
                    Dim answer As Object = New JavaScriptSerializer().DeserializeObject(client.DownloadString(url))
                    ' Expects JSON shaped as data.translations[0].translatedText.
                    Return answer("data")("translations")(0)("translatedText")
                End Using
            Catch ex As Exception
                If MsgBox(ex.Message, MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then Return "zendetorError"
            End Try
        Loop
    End Function

    Private Sub sourceLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sourceLanguage.SelectedIndexChanged

    End Sub
End Class

''' <summary>
''' A text-editing form that changes the case of the text in TextBox1 and keeps a comma-separated
''' word list in dict.dat beside the executable. Choosing the save menu item copies the selection to
''' TextBox2, checks it through verifyDict, which leaves its answer in existingword, and appends it
''' in proper case only when it is not already listed. Button4 rebuilds the text in sentence case
''' and then restores the stored spelling of any listed word. A scroll bar sets the font size.
''' </summary>
Public Class Form1
    Dim opton As Integer
    ''' <summary>
    ''' Set by verifyDict and read by the save handler straight after; 1 means the word is already
    ''' in the list.
    ''' </summary>
    Dim existingword As Integer = 0
    ''' <summary>
    ''' Compares TextBox2 with each entry, ignoring case and surrounding spaces, which also removes
    ''' the line breaks WriteDictFile writes after each comma. If the file cannot be read, the Catch
    ''' leaves existingword unchanged.
    ''' </summary>
    Private Sub verifyDict()
        Dim mytext = TextBox2.Text
        Dim loc As String = Application.StartupPath
        Try
            Dim fileReader As String
            fileReader = System.IO.File.ReadAllText(loc & "\dict.dat")
            Dim arr = fileReader.Split(",")
            For Each word In arr
                If word.ToUpper.Trim = mytext.ToUpper.Trim Then
                    MsgBox("Selected item already exists")
                    existingword = 1
                    Exit Sub
                Else
                    ' Reset for every non-matching entry, so the flag ends at 1 only when a match
                    ' reaches Exit Sub.
                    existingword = 0
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub WriteDictFile()
        Dim loc As String = Application.StartupPath
        ' Single-character selections are not stored. Selecting "new york" appends "New York,"
        ' followed by a line break.
        If TextBox1.SelectedText.Length > 1 Then
            System.IO.File.AppendAllText(loc & "\dict.dat", StrConv(TextBox1.SelectedText, VbStrConv.ProperCase) & "," & vbCrLf)
            Label1.Visible = True
        End If
    End Sub
    Private Sub ReadDictFile()
        Dim loc As String = Application.StartupPath
        Dim fileReader As String
        fileReader = System.IO.File.ReadAllText(loc & "\dict.dat")
        Dim arr = fileReader.Split(",")
        For Each word In arr
        Next
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = TextBox1.Text.ToUpper
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox1.Text = TextBox1.Text.ToLower
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim BCflag, CharCount As Integer
        Dim sentanceCap, sentArray As String
        Dim words, writeLine As String
        Dim ch As Char
        Dim arrStr() As String
        Dim dst As Char

        Try
            ' arrStr keeps the lowercased words, split on spaces after carriage returns become
            ' spaces, for the list lookup after the capitalization pass.
            sentanceCap = Trim(TextBox1.Text.ToLower)
            sentArray = Replace(sentanceCap, vbCr, " ")
            arrStr = sentArray.Split(" ")
            words = String.Empty
            writeLine = String.Empty
            BCflag = 1

            TextBox1.Text = TextBox1.Text.ToLower
            For Each ch In TextBox1.Text
                dst = ch
                ' BCflag starts at 1 and CharCount is 0 only for the first character, so the text
                ' always starts with a capital, even after leading spaces.
                If BCflag = 1 Or CharCount = 0 Then
                    ' A letter is capitalized by subtracting 32 from its code, so "a" (97) becomes
                    ' "A" (65).
                    If Asc(ch) > 96 And Char.IsLetter(ch) Then
                        dst = Chr(Asc(ch) - 32)
                        BCflag = 0
                    End If
                End If
                ' Control characters, digits, most punctuation and the characters from 123 to 126
                ' set the flag, so the next letter is capitalized. Spaces and letters leave it
                ' alone, so "end. next" becomes "End. Next".
                If Asc(ch) > 0 And Asc(ch) < 32 Or _
                Asc(ch) > 32 And Asc(ch) < 65 Or _
                Asc(ch) > 122 And Asc(ch) < 127 Then
                    BCflag = 1
                    ' These marks do not end a sentence, so they clear the flag again. Asc gives 63
                    ' for a character outside the code page as well; only a real "?" ends a sentence.
                    If Asc(ch) = 44 Or Asc(ch) = 58 Or Asc(ch) = 59 Or _
                     Asc(ch) = 61 Or Asc(ch) = 96 Or Asc(ch) = 44 Or _
                     Asc(ch) = 39 Or Asc(ch) = 63 And ch <> "?" Then
                        'Chr(44) = "," Chr(58) = ":"  Chr(59) = ";" Chr(61) = "=" Chr(96) = "`"
                        'Chr(39) = "'"
                        BCflag = 0
                    End If
                End If
                CharCount += 1
                words &= dst
            Next

            TextBox1.Text = words


            Dim loc As String = Application.StartupPath
            Dim fileReader As String
            fileReader = System.IO.File.ReadAllText(loc & "\dict.dat")
            ' The list is reread on every click. If reading fails, the Catch keeps the
            ' sentence-case text already placed in TextBox1.
            Dim arr = fileReader.Split(",")
            For Each str As String In arrStr
                Dim word = str
                ' Periods and commas are stripped so that "paris," still matches the entry
                ' "Paris".
                word = Trim(word.Replace(".", "")) 'replace fullstop
                word = Trim(word.Replace(",", ""))  'replace commas
                word = word.Trim()

                For Each word2 In arr
                    Dim dictword As String
                    dictword = word2.Trim()
                    If word <> "" Then
                        If dictword.ToUpper = word.ToUpper Then
                            ' The lookarounds match whole words only, so "ann" inside "annual" is
                            ' untouched. The lambda inserts dictword literally, so a "$" in an
                            ' entry is not read as a group reference.
                            TextBox1.Text = Regex.Replace(TextBox1.Text, "(?<!\w)" & Regex.Escape(word) & "(?!\w)", Function(m) dictword)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SaveAsNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsNameToolStripMenuItem.Click
        If TextBox1.Text <> "" Then
            ' verifyDict reads TextBox2, not the selection, so TextBox2 must be refreshed before
            ' the check.
            TextBox2.Text = TextBox1.SelectedText
            verifyDict()
            If existingword = 0 Then
                WriteDictFile()
            End If
        End If
    End Sub
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        ' Hides the label WriteDictFile shows after a save.
        Label1.Visible = False
        TextBox2.Text = TextBox1.SelectedText
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TextBox1.Text = ""
    End Sub
    Private Sub TextBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDoubleClick
        TextBox2.Text = TextBox1.SelectedText
    End Sub
    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        Dim size As String
        Dim number As Integer
        size = HScrollBar1.Value
        ' Values below 1 are raised to 1 because the Font constructor rejects a size of zero.
        number = Val(size)
        If size < 1 Then
            size = 1
            number = 1
        End If
        Label3.Text = size
        TextBox1.Font = New System.Drawing.Font("Arial", number, System.Drawing.FontStyle.Regular)
    End Sub
End Class

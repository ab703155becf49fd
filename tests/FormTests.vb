''' <summary>
''' Tests drive one shown Form1 directly, setting TextBox1, clicking buttons and menu items with
''' PerformClick, then checking the text, TextBox2, the labels and the saved-names file. xUnit
''' builds a fresh instance for every test, so the constructor and Dispose bracket each test with a
''' new form and no names file. Tests that need saved names write the file before clicking, as lines
''' of the form Name followed by a comma and CRLF.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The names file the form reads and writes, looked up beside the application's startup folder.
    ''' </summary>
    Private ReadOnly dictPath As String = Application.StartupPath & "\dict.dat"
    Private ReadOnly form As New WindowsApplication1.Form1

    Public Sub New()
        ' File.Delete does not throw when the file is absent, so each test can start with no saved
        ' names.
        IO.File.Delete(dictPath)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.File.Delete(dictPath)
    End Sub

    ''' <summary>
    ''' Selects the first occurrence of word, so word must appear in text for IndexOf to give a
    ''' valid start.
    ''' </summary>
    Private Sub SelectWord(ByVal text As String, ByVal word As String)
        form.TextBox1.Text = text
        form.TextBox1.SelectionStart = text.IndexOf(word)
        form.TextBox1.SelectionLength = word.Length
    End Sub

    <Theory>
    <InlineData("Button1", "HELLO WORLD")>
    <InlineData("Button2", "hello world")>
    <InlineData("Button3", "Hello World")>
    <InlineData("Button5", "")>
    Public Sub CaseButtons(ByVal button As String, ByVal expected As String)
        ' Mixed case input shows each button's effect; Button5 is expected to empty the box.
        form.TextBox1.Text = "hello WORLD"
        ' Controls looks the button up by name among the form's direct children.
        CType(form.Controls(button), Button).PerformClick()
        Assert.Equal(expected, form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ParagraphTextWithoutDictionary()
        form.TextBox1.Text = "i met JOHN. he said hi, ok? yes! fine"
        form.Button4.PerformClick()
        Assert.Equal("I met john. He said hi, ok? Yes! Fine", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ParagraphTextStartsLinesWithCapitals()
        form.TextBox1.Text = "one" & vbCrLf & "two"
        form.Button4.PerformClick()
        Assert.Equal("One" & vbCrLf & "Two", form.TextBox1.Text)
    End Sub

    <Theory>
    <InlineData("i met JOHN. he said hi", "I met John. He said hi")>
    <InlineData("i met john, he said hi", "I met John, he said hi")>
    <InlineData("i met al totally", "I met Al totally")>
    Public Sub ParagraphTextGivesSavedNamesTheirCase(ByVal text As String, ByVal expected As String)
        ' Three saved names; "al" becomes "Al", and "JOHN" becomes "John" even mid-sentence.
        IO.File.WriteAllText(dictPath, "Mary," & vbCrLf & "John," & vbCrLf & "Al," & vbCrLf)
        form.TextBox1.Text = text
        form.Button4.PerformClick()
        Assert.Equal(expected, form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SaveAsNameWritesTheSelectionInProperCase()
        SelectWord("i met john today", "john")
        form.SaveAsNameToolStripMenuItem.PerformClick()
        Assert.Equal("John," & vbCrLf, IO.File.ReadAllText(dictPath))
        Assert.Equal("john", form.TextBox2.Text)
        Assert.True(form.Label1.Visible)
    End Sub

    <Fact>
    Public Sub SaveAsNameRefusesANameSavedAlready()
        IO.File.WriteAllText(dictPath, "John," & vbCrLf)
        Dim dialogs As Integer = 0
        ' The click blocks in a modal message loop, where this timer still ticks, closing and
        ' counting every open form except the tested one.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If open IsNot form Then
                                            dialogs += 1
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        SelectWord("i met JOHN today", "JOHN")
        form.SaveAsNameToolStripMenuItem.PerformClick()
        ' Stops the timer so it cannot close forms in later tests.
        closer.Dispose()
        Assert.Equal(1, dialogs)
        Assert.Equal("John," & vbCrLf, IO.File.ReadAllText(dictPath))
        Assert.False(form.Label1.Visible)
    End Sub

    <Fact>
    Public Sub SaveAsNameSkipsOneCharacterAndEmptyText()
        ' A one-character selection still shows in TextBox2 but is not saved, nor is a click on
        ' empty text.
        SelectWord("i met john", "i")
        form.SaveAsNameToolStripMenuItem.PerformClick()
        form.TextBox1.Text = ""
        form.SaveAsNameToolStripMenuItem.PerformClick()
        Assert.Equal("i", form.TextBox2.Text)
        Assert.False(IO.File.Exists(dictPath))
        Assert.False(form.Label1.Visible)
    End Sub

    <Fact>
    Public Sub ClicksShowTheSelectionAbove()
        ' Invokes Control's protected OnMouseClick and OnMouseDoubleClick so the form's mouse
        ' handlers run as for a real click.
        Dim raise = Function(name As String) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        form.Label1.Visible = True
        SelectWord("i met john", "john")
        raise("OnMouseClick").Invoke(form.TextBox1, New Object() {click})
        Assert.Equal("john", form.TextBox2.Text)
        Assert.False(form.Label1.Visible)
        SelectWord("i met john", "met")
        raise("OnMouseDoubleClick").Invoke(form.TextBox1, New Object() {click})
        Assert.Equal("met", form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ScrollBarSetsTheTextSize()
        form.HScrollBar1.Value = 30
        Assert.Equal(30.0!, form.TextBox1.Font.Size)
        Assert.Equal("30", form.Label3.Text)
        ' Zero is expected to give size 1.
        form.HScrollBar1.Value = 0
        Assert.Equal(1.0!, form.TextBox1.Font.Size)
        Assert.Equal("1", form.Label3.Text)
    End Sub
End Class

Imports TumbleDeck
Imports TumblePower

Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Every form still open is closed after each test, so windows from one test never show up in
    ''' the next one's Application.OpenForms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Each name runs each theory once. Open treats any name other than "TextPost" as the audio
    ''' editor.
    ''' </summary>
    Public Shared ReadOnly Property Editors As TheoryData(Of String)
        Get
            Return New TheoryData(Of String) From {"TextPost", "AudioPost"}
        End Get
    End Property

    ''' <summary>The editor's window and the text box whose menu formats it.</summary>
    Private Shared Function Open(ByVal editor As String, ByRef box As TextBox) As Form
        If editor = "TextPost" Then
            ' An empty Account is enough here, because these tests only format text and cancel,
            ' and never post.
            Dim post As New TextPost(New tumblr.Account)
            box = post.PostTextBox
            post.Show()
            Return post
        End If
        Dim audio As New AudioPost(New tumblr.Account)
        box = audio.DescriptionTextBox
        audio.Show()
        Return audio
    End Function

    <Theory, MemberData(NameOf(Editors))>
    Public Sub MenuWrapsTheSelectionInTags(ByVal editor As String)
        Dim box As TextBox = Nothing
        Open(editor, box)
        ' Each tuple pairs a context-menu item's name with the tag it is expected to insert around
        ' the selection.
        For Each item In {("BoldToolStripMenuItem", "b"), ("ItalicToolStripMenuItem", "i"), ("StrikeoutToolStripMenuItem", "strike")}
            box.Text = "abc def"
            ' Selecting 3 characters from index 4 of "abc def" selects "def", so bold should give
            ' "abc <b>def</b>".
            box.Select(4, 3)
            box.ContextMenuStrip.Items(item.Item1).PerformClick()
            Assert.Equal("abc <" & item.Item2 & ">def</" & item.Item2 & ">", box.Text)
            box.Text = "abc"
            ' With no selection and the caret at index 1, the tag pair is expected at the caret:
            ' "abc" becomes "a<b></b>bc".
            box.Select(1, 0)
            box.ContextMenuStrip.Items(item.Item1).PerformClick()
            Assert.Equal("a<" & item.Item2 & "></" & item.Item2 & ">bc", box.Text)
        Next
    End Sub

    <Theory, MemberData(NameOf(Editors))>
    Public Sub CancelAskedFirst(ByVal editor As String)
        Dim box As TextBox = Nothing
        Dim window As Form = Open(editor, box)
        ' The button is found by name among the form's direct children. If no control has that
        ' name, the lookup gives Nothing and the click throws.
        Dim cancel As Button = CType(window.Controls("CancelButton"), Button)
        box.Text = "draft"
        ' Answering No must leave the window open and the draft as it was.
        AnswerMessageBoxes(Sub() cancel.PerformClick(), DialogResult.No)
        Assert.False(window.IsDisposed)
        Assert.Equal("draft", box.Text)
        ' Answering Yes is expected to dispose the window and empty the box. The single answer
        ' also caps the boxes answered at one, so exactly one prompt text comes back.
        Dim shown As List(Of String) = AnswerMessageBoxes(Sub() cancel.PerformClick(), DialogResult.Yes)
        Assert.Equal({"Cancel editing this post? All unpublished changes will be lost."}, shown)
        Assert.True(window.IsDisposed)
        Assert.Equal("", box.Text)
    End Sub
End Class

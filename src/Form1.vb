''' <summary>
''' Splits the text typed into txtin into distinct words, shows them in CHList all checked, and
''' joins the checked ones into TextBox1. Init must run at load before any split, because the
''' boundary test and the trimming both read the Sep list it fills. Button1 clears CHList and calls
''' WordSplitter, which rebuilds the shared Words list and refills CHList. Button2 then joins the
''' checked items, one per line when RadioButton1 is checked, otherwise with TextBox2's text or a
''' space. txtin shows a hint while empty, which the split treats as no text, and double-clicking
''' TextBox1 copies its result to the clipboard.
''' </summary>
Public Class Form1


    ''' <summary>
    ''' Characters that end a word, filled once by Init; used both to find word boundaries and to
    ''' trim the pieces found.
    ''' </summary>
    Private Sep As New List(Of Char)
    ''' <summary>
    ''' Distinct words from the last split; cleared at the start of each run.
    ''' </summary>
    Private Words As New List(Of String)


    Private Sub Init()

        Sep.Add(" "c)
        Sep.Add("."c)
        Sep.Add("،"c)
        Sep.Add("؛"c)
        Sep.Add("؟"c)
        Sep.Add("!"c)
        Sep.Add("-"c)
        Sep.Add("("c)
        Sep.Add(")"c)
        Sep.Add(":"c)
        Sep.Add(""""c)
        Sep.Add("'"c)
        Sep.Add(";"c)
        Sep.Add("?"c)
        Sep.Add("\"c)
        Sep.Add("|"c)
        Sep.Add("/"c)
        Sep.Add("="c)
        Sep.Add("*"c)
        Sep.Add("+"c)
        Sep.Add(vbCr)
        Sep.Add(vbLf)
        Sep.Add(vbTab)
        Sep.Add("<"c)
        Sep.Add(">"c)
        Sep.Add("["c)
        Sep.Add("]"c)
        Sep.Add("{"c)
        Sep.Add("}"c)
        Sep.Add("_"c)
        Sep.Add("%"c)
        Sep.Add("&"c)
        Sep.Add("^"c)
        Sep.Add("$"c)
        Sep.Add("#"c)
        Sep.Add("@"c)
        Sep.Add("~"c)
        Sep.Add("»"c)
        Sep.Add("«"c)
        Sep.Add(","c)

    End Sub


    ''' <summary>
    ''' Tests only the first character of str; WordSplitter passes one character at a time.
    ''' </summary>
    Private Function IsSep(ByVal str As String) As Boolean
        Return Sep.Contains(CChar(str))
    End Function


    Private Sub WordSplitter()


        Words.Clear()


        ' The added space makes the text end with a separator, so the last word is also cut and
        ' kept.
        Dim str As String = txtin.Text & " "
        ' The hint that the box shows when left empty is not the user's text.
        If txtin.Text = "متن خود را اینجا درج کنید..." Then str = " "
        Dim start As Integer
        Dim ch As String
        Dim Lst As List(Of String)


        Dim word As String


        start = 0
        Lst = New List(Of String)

        ' Each piece runs from the previous separator through the current one, so separators can
        ' sit at both ends; e.g. "ab cd" becomes "ab cd " and gives "ab " at i=2, then " cd " at
        ' i=5.
        For i = 0 To str.Length

            ch = Mid(str, i + 1, 1)

            If IsSep(ch) Then

                word = Mid(str, start + 1, i - start + 1)
                start = i
                Lst.Add(word)

            End If

        Next

        Dim tmp As String

        For Each word In Lst

            tmp = word

            ' A piece holds separators only at its ends, so trimming them leaves the bare word.
            tmp = tmp.Trim(Sep.ToArray)
            ' This strips whitespace that is not in Sep.
            tmp = tmp.Trim

            ' Words of one character are dropped; the Contains test is case-sensitive, so "Ab" and
            ' "ab" are both kept.
            If tmp.Length > 1 Then

                If Words.Contains(tmp) Then
                    'nothing
                Else

                    Words.Add(tmp)

                End If

            End If

        Next


        Words.Sort()
        Array.Sort(Words.ToArray)

        ' WordSplitter adds to CHList and never clears it; the Button1 handler clears it first.
        CHList.Items.AddRange(Words.ToArray)

        ' Every word starts checked, so by default Button2 outputs them all.
        For i As Short = 0 To CHList.Items.Count - 1
            CHList.SetItemChecked(i, True)
        Next


        ' Shows the count of distinct words kept, not of all words in the text.
        Label1.Text = "تعداد کلمات : " & Words.Count


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Init()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Without this clear, a second split would append its words after those already listed.
        CHList.Items.Clear()
        WordSplitter()

    End Sub

    Private Sub TextBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.DoubleClick

        Try

            ' Clipboard errors are swallowed, so a failed copy gives no message.
            Clipboard.SetText(TextBox1.Text, TextDataFormat.UnicodeText)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        ' TextBox2 holds the custom separator and is editable only while RadioButton2 is selected.
        TextBox2.Enabled = RadioButton2.Checked

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Dim Word As String
        Dim Separator As String


        TextBox1.Text = ""


        Select Case RadioButton1.Checked

            Case False
                ' UnChecked -------------------------------

                If TextBox2.Text = "" Then
                    Separator = " "
                Else
                    Separator = TextBox2.Text
                End If


                For Each Word In CHList.CheckedItems

                    TextBox1.Text &= Word & Separator

                Next

                If TextBox1.Text.Length >= Separator.Length Then
                    ' Drops the trailing separator; e.g. "ab" and "cd" with ", " give "ab, cd, "
                    ' and then "ab, cd". With nothing checked the text is empty and the length
                    ' test skips this.
                    TextBox1.Text = TextBox1.Text.Remove(TextBox1.Text.Length - Separator.Length, Separator.Length)
                End If


                'UnChecked -------------------------------


            Case True
                '  Checked -------------------------

                For Each Word In CHList.CheckedItems

                    TextBox1.Text &= Word & vbNewLine

                Next

                ' Removes the final newline left after the last word.
                TextBox1.Text = TextBox1.Text.TrimEnd()

                '  Checked -------------------------

        End Select

    End Sub

    Private Sub CHList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHList.SelectedIndexChanged

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start("http://sample-studio.example")


    End Sub


    Private Sub txtin_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtin.GotFocus

        ' Clears the hint on focus so the user types into an empty box.
        If txtin.Text = "متن خود را اینجا درج کنید..." Then

            txtin.Text = ""

        End If


    End Sub

    Private Sub txtin_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtin.LostFocus

        If txtin.Text = "" Then

            ' Restores the hint when focus leaves an empty box; WordSplitter checks for this exact
            ' text.
            txtin.Text = "متن خود را اینجا درج کنید..."

        End If

    End Sub


End Class

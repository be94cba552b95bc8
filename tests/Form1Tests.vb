' Each test works the real Form1 as a user would; the start test runs the program's own Sub Main.
Public Class Form1Tests

    ''' <summary>
    ''' Shows a new Form1 and, when text is given, types it into txtin and clicks Button1 to split
    ''' it into CHList; the caller disposes the form through Using.
    ''' </summary>
    Private Shared Function Shown(Optional text As String = Nothing) As Form1
        Dim form As New Form1
        form.Show()
        ' Pumps pending window messages so the form's load and show handlers have run before any
        ' control is touched.
        Application.DoEvents()
        If text IsNot Nothing Then
            form.txtin.Text = text
            form.Button1.PerformClick()
        End If
        Return form
    End Function

    ' Raises a control's event the way Windows Forms does, through its protected On... method.
    Private Shared Sub Raise(control As Control, onEvent As String, e As EventArgs)
        ' Instance plus NonPublic binding finds the protected On... method that the control
        ' inherits; a wrong name makes GetMethod return Nothing, so Invoke fails.
        control.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub StartOpensForm1AsMainWindow()
        Dim main As Form = Nothing
        ' On the first idle pass with an open form, closes that form; closing the main window ends
        ' the message loop so Main returns, and the Nothing check stops later idle passes from
        ' acting again.
        Dim closeFirst As EventHandler = Sub()
                                             If main Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                                 main = Application.OpenForms(0)
                                                 main.Close()
                                             End If
                                         End Sub
        AddHandler Application.Idle, closeFirst
        Try
            ' Blocks inside the program's message loop until the idle handler closes the window.
            Global.Tag_Extractor.My.MyApplication.Main(New String() {})
        Finally
            ' Detached in Finally so later tests that pump messages do not have their forms
            ' closed.
            RemoveHandler Application.Idle, closeFirst
        End Try
        Assert.IsType(Of Form1)(main)
        Assert.Equal("استخراج کننده تگ", main.Text)
    End Sub

    <Fact>
    Public Sub SplitListsUniqueSortedWordsAllTicked()
        Using form = Shown("zeta alpha, beta. alpha Tag tag x (gamma)" & vbCrLf & "delta" & vbTab & "eta" & vbLf & "theta.")
            ' Spaces, commas, periods, brackets, tabs and both line-break styles all split words;
            ' the repeated alpha appears once, x is absent, and tag and Tag stay as two entries
            ' with tag first.
            Assert.Equal(New Object() {"alpha", "beta", "delta", "eta", "gamma", "tag", "Tag", "theta", "zeta"}, form.CHList.Items.Cast(Of Object))
            Assert.Equal(9, form.CHList.CheckedItems.Count)
            ' The label ends with the item count, 9 here.
            Assert.Equal("تعداد کلمات : 9", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SplitBreaksOnPersianSeparators()
        ' Persian comma, semicolon, question mark and the guillemets split words just as Latin
        ' punctuation does.
        Using form = Shown("مداد،قلم؛دفتر؟«بابا»")
            Assert.Equal(New Object() {"بابا", "دفتر", "قلم", "مداد"}, form.CHList.Items.Cast(Of Object))
        End Using
    End Sub

    <Fact>
    Public Sub ArrangeOneALineTakesTheTickedWords()
        Using form = Shown("gamma beta alpha")
            ' After sorting, index 1 is beta, so only alpha and gamma remain ticked.
            form.CHList.SetItemChecked(1, False)
            form.Button2.PerformClick()
            Assert.Equal("alpha" & vbCrLf & "gamma", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArrangeJoinedBySeparatorOrSpaceOrNothingTicked()
        Using form = Shown("beta alpha")
            form.RadioButton2.Checked = True
            ' The separator is used exactly as typed, surrounding spaces included.
            form.TextBox2.Text = " ; "
            form.Button2.PerformClick()
            Assert.Equal("alpha ; beta", form.TextBox1.Text)
            ' An empty separator falls back to a single space, and with nothing ticked the result
            ' is empty.
            form.TextBox2.Text = ""
            form.Button2.PerformClick()
            Assert.Equal("alpha beta", form.TextBox1.Text)
            form.CHList.SetItemChecked(0, False)
            form.CHList.SetItemChecked(1, False)
            form.Button2.PerformClick()
            Assert.Equal("", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SeparatorBoxEnabledOnlyInJoinMode()
        Using form = Shown()
            ' TextBox2's Enabled state follows RadioButton2 in both directions.
            form.RadioButton2.Checked = True
            Assert.True(form.TextBox2.Enabled)
            form.RadioButton1.Checked = True
            Assert.False(form.TextBox2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesResult()
        Using form = Shown("beta alpha")
            form.Button2.PerformClick()
            ' Double-clicking the result box puts its whole text on the clipboard.
            Raise(form.TextBox1, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("alpha" & vbCrLf & "beta", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub HintClearsOnFocusAndReturnsWhenLeftEmpty()
        Const Hint As String = "متن خود را اینجا درج کنید..."
        Using form = Shown()
            ' Each focus change needs DoEvents before the Enter and Leave handlers have updated
            ' the hint text.
            form.Button1.Focus()
            Application.DoEvents()
            Assert.Equal(Hint, form.txtin.Text)
            form.txtin.Focus()
            Application.DoEvents()
            Assert.Equal("", form.txtin.Text)
            form.Button1.Focus()
            Application.DoEvents()
            Assert.Equal(Hint, form.txtin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LinkOpensTheMakersPageInTheBrowserStandIn()
        ' The folder four levels above the test output directory is put first on PATH, so a
        ' program the link handler starts is looked up there first; the change lasts for the rest
        ' of the process.
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Using form = Shown()
            ' Nothing is asserted, so the test passes when the click handler returns without
            ' throwing.
            Raise(form.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0)))
        End Using
    End Sub

End Class

Imports System.Text.RegularExpressions
Imports AppShell
Imports Data_Entry_Software

''' <summary>
''' Every test builds a new form and shows it, and ProgramTest's Dispose disposes whatever forms are
''' still open, deletes the files written beside the program and puts the culture back, so no state
''' is carried from one test to the next.
''' </summary>
Public Class NumericDataEntryFormTests
    Inherits ProgramTest

    Private ReadOnly _form As New NumericDataEntryForm

    Public Sub New()
        ' Show runs the form's Load handling before any test body, so codes and the starting lists
        ' are already in place when a test begins.
        _form.Show()
    End Sub

    Private Function Boxes() As TextBox()
        ' Controls' string indexer finds only direct children of the form by name, so index n of
        ' the array holds AnswerBox(n+1); a name that is not found gives Nothing.
        Return Enumerable.Range(1, 25).Select(Function(n) CType(_form.Controls("AnswerBox" & n), TextBox)).ToArray()
    End Function

    Private Function Codes() As String()
        ' Index n holds the code that box n+1 expects, which lets TypeRecord copy each code into
        ' its own box.
        Return Enumerable.Range(1, 25).Select(Function(n) _form.Controls("ExerciseLabel" & n).Text).ToArray()
    End Function

    Private Sub PressEnter(ByVal box As TextBox)
        ' Calling OnKeyDown runs the form's KeyDown handlers for the box just as a real key would,
        ' even when the box has no focus.
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Types each shown code into its box, then what the test asks for into the first boxes.
    Private Sub TypeRecord(ByVal ParamArray firstBoxes() As String)
        Dim shown As String() = Codes()
        Dim answerBoxes As TextBox() = Boxes()
        For n As Integer = 0 To 24
            ' For example, TypeRecord("1", "", " ") puts "1", "" and " " into boxes 1 to 3 and
            ' each box's own code into boxes 4 to 25; with no arguments, every box gets its own
            ' code.
            answerBoxes(n).Text = If(n < firstBoxes.Length, firstBoxes(n), shown(n))
        Next
    End Sub

    ' A made-up template and table: one block per five entries, and each value's marking.
    Private Sub WriteReportTemplate()
        ' WriteTable overwrites StringTable.txt, so every id that a report test needs has to be
        ' listed in this one call.
        WriteTable("9736", "\made-up-template.txt", "5194", "\saved-", "4048", "made-up saved", "3554", "made-up last record",
                   "4419", "<<B>>", "4462", "<<E>>", "4501", "{g}", "5153", "{all}",
                   "4518", "(blank)", "4531", "(ok:", "4608", ")", "4623", "(bad:", "4738", ")",
                   "4761", "{s1}", "4792", "{s2}", "4823", "{s3}", "4854", "{s4}", "4885", "{s5}",
                   "4978", "{t1}", "5003", "{t2}", "5028", "{t3}", "5053", "{t4}", "5078", "{t5}")
        File.WriteAllText(Beside("made-up-template.txt"), "Report" & vbLf & "{all}" & vbLf &
                          "<<B>>#{g} {s1}{t1} {s2}{t2} {s3}{t3} {s4}{t4} {s5}{t5}<<E>>" & vbLf & "end of report" & vbLf)
        ' The report's file name takes the time: a culture whose dates hold no slash keeps it in one folder.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
    End Sub

    Private Function SavedReport() As String
        ' Single throws unless exactly one saved-* file exists, so a save that wrote no file, or
        ' more than one, fails the test.
        Return File.ReadAllText(Directory.GetFiles(Application.StartupPath, "saved-*").Single())
    End Function

    <Fact>
    Public Sub LoadShowsTwentyFiveCodes()
        Assert.All(Codes(), Sub(code) Assert.Matches("^\d{8}P\d{2}$", code))
        ' Both lists already hold one entry before anything is typed, which is why
        ' CompleteRecordStartsNextInFullVersion compares them with Skip(1).
        Assert.Equal(1, _form.ExerciseData.Count)
        Assert.Equal(1, _form.TypedData.Count)
    End Sub

    <Fact>
    Public Sub EnteringBoxHighlightsItsCode()
        _form.AnswerBox4.Focus()
        ' Focusing box 4 first checks that leaving a box takes its highlight away as well as
        ' giving the new box one.
        _form.AnswerBox5.Focus()

        Assert.Equal(Color.Navy, _form.ExerciseLabel5.ForeColor)
        Assert.True(_form.ExerciseLabel5.Font.Bold)
        Assert.Equal(Color.Black, _form.ExerciseLabel4.ForeColor)
        Assert.False(_form.ExerciseLabel4.Font.Bold)
        Assert.Equal(_form.ExerciseLabel5.Text, _form.CurrentCodeLabel.Text)
    End Sub

    <Fact>
    Public Sub KeysOutsideTableAreDropped()
        WriteTable("4033", "a", "4036", "f", "4039", "x", "4045", "z")
        For Each key As Char In "acfxz0gw"
            Dim e As New KeyPressEventArgs(key)
            Raise(_form.AnswerBox7, "OnKeyPress", e)
            ' Handled being True means the key was dropped; c must pass although it is not one of
            ' the four table texts, while 0, g and w must be dropped.
            Assert.Equal("0gw".Contains(key), e.Handled)
        Next
    End Sub

    <Fact>
    Public Sub EnterMovesOnOnlyFromFilledBox()
        _form.AnswerBox1.Focus()
        PressEnter(_form.AnswerBox1)
        Assert.True(_form.AnswerBox1.Focused)
        _form.AnswerBox1.Text = "   "
        ' A box holding only spaces counts as blank, just like an empty box, so focus stays put
        ' until real text is typed.
        PressEnter(_form.AnswerBox1)
        Assert.True(_form.AnswerBox1.Focused)

        _form.AnswerBox1.Text = "1"
        PressEnter(_form.AnswerBox1)
        Assert.True(_form.AnswerBox2.Focused)
    End Sub

    <Fact>
    Public Sub FillFocusesFirstBlankBoxInBoxOrder()
        TypeRecord("1", "2", " ", "4", "5", "6", "")
        _form.FillButton.PerformClick()
        ' Box 3 holds a space and box 7 is empty, so focus must go to box 3, the lowest-numbered
        ' blank box, and RecordNo stays 1 because the record is not finished.
        Assert.True(_form.AnswerBox3.Focused)
        Assert.Equal(1, _form.RecordNo)
    End Sub

    <Fact>
    Public Sub CompleteRecordStartsNextInFullVersion()
        AppConfig.ReservedTextFive = StringTable.ReadString(3533)
        Dim shown As String() = Codes()
        TypeRecord()
        Threading.Thread.Sleep(20)

        _form.AnswerBox25.Focus()
        PressEnter(_form.AnswerBox25)

        ' Record 1 is complete, so record 2 begins, the first record's codes are added to both
        ' lists, the boxes are emptied and new codes are shown, all without a dialog.
        Assert.Equal(2, _form.RecordNo)
        Assert.Equal(shown, _form.ExerciseData.Skip(1))
        Assert.Equal(shown, _form.TypedData.Skip(1))
        Assert.All(Boxes(), Sub(box) Assert.Equal("", box.Text))
        Assert.NotEqual(shown, Codes())
        Assert.Empty(Dialogs)
    End Sub

    <Fact>
    Public Sub SaveWritesReportAndShowsResult()
        WriteReportTemplate()
        AppConfig.ReservedTextFive = StringTable.ReadString(3533)
        Dim first As String() = Codes()
        TypeRecord()
        _form.FillButton.PerformClick()
        Dim second As String() = Codes()
        ' The second record has box 1 right, "999" in box 2 and box 3 empty; at 25 entries in
        ' blocks of five, two records make 10 blocks, and the second record opens at block #6.
        TypeRecord(second(0), "999", "")

        _form.SaveButton.PerformClick()

        Dim report As String = SavedReport()
        ' The saved file must be exactly AppConfig.DataEntryReport followed by one NewLine.
        Assert.Equal(report, AppConfig.DataEntryReport & Environment.NewLine)
        Assert.Equal(10, Regex.Matches(report, "<<B>>#\d+ ").Count)
        Assert.Contains("#1 (ok:" & first(0) & ")(ok:" & first(0) & ") ", report)
        Assert.Contains("#6 (ok:" & second(0) & ")(ok:" & second(0) & ") (ok:" & second(1) & ")(bad:999) (ok:" & second(2) & ")(blank) ", report)
        Assert.EndsWith("<<E>>" & vbLf & vbLf & "end of report" & vbLf & Environment.NewLine, report)
        ' ResultForm opens modally and is closed by ProgramTest's timer, while the numeric form
        ' itself stays open.
        Assert.Equal({"ResultForm:ResultForm"}, Dialogs)
        Assert.Equal("made-up saved", _form.SaveButton.Text)
        Assert.False(_form.IsDisposed)
    End Sub

    <Fact>
    Public Sub TrialSavesAndEndsAfterSecondRecord()
        ' ReservedTextFive is left empty here, so the form takes the trial path.
        WriteReportTemplate()
        TypeRecord()
        _form.FillButton.PerformClick()
        Assert.Empty(Dialogs)
        TypeRecord()

        _form.FillButton.PerformClick()

        ' The table has no entry for 4000, so ReadString would give those digits back as the
        ' caption; the trial saves the same 10 blocks as a full save and then disposes the form.
        Assert.Equal({"MessageBoxForm:4000", "ResultForm:ResultForm"}, Dialogs)
        Assert.Equal(10, Regex.Matches(SavedReport(), "<<B>>").Count)
        Assert.True(_form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ResetClearsBoxes()
        TypeRecord()
        _form.ResetButton.PerformClick()
        ' Reset empties all 25 boxes and puts focus back on box 1.
        Assert.All(Boxes(), Sub(box) Assert.Equal("", box.Text))
        Assert.True(_form.AnswerBox1.Focused)
    End Sub
End Class

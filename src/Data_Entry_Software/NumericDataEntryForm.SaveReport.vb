' Builds a text report from a template by comparing the form's 25 exercise labels with the 25
' answers the user typed, writes the report to a file and then shows a result dialog. OnSaveClick
' drives the flow. CollectEntries copies the label and answer-box texts into ExerciseData and
' TypedData in matching order. SaveReport then fills a template loaded from the startup folder,
' using AppConfig values and one repeated block per group of five entries. It stores the finished
' text both on disk and in AppConfig.DataEntryReport. ReturnToMenu closes this form and reopens
' the main menu inside the dashboard form.
Imports AppShell

Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits Form

    ''' <summary>
    ''' Appends label n and answer box n at the same relative position in ExerciseData and
    ''' TypedData, so SaveReport can pair each expected value with its typed answer by index.
    ''' </summary>
    Private Sub CollectEntries()
        ExerciseData.Add(ExerciseLabel1.Text)
        ExerciseData.Add(ExerciseLabel2.Text)
        ExerciseData.Add(ExerciseLabel3.Text)
        ExerciseData.Add(ExerciseLabel4.Text)
        ExerciseData.Add(ExerciseLabel5.Text)

        ExerciseData.Add(ExerciseLabel6.Text)
        ExerciseData.Add(ExerciseLabel7.Text)
        ExerciseData.Add(ExerciseLabel8.Text)
        ExerciseData.Add(ExerciseLabel9.Text)
        ExerciseData.Add(ExerciseLabel10.Text)

        ExerciseData.Add(ExerciseLabel11.Text)
        ExerciseData.Add(ExerciseLabel12.Text)
        ExerciseData.Add(ExerciseLabel13.Text)
        ExerciseData.Add(ExerciseLabel14.Text)
        ExerciseData.Add(ExerciseLabel15.Text)

        ExerciseData.Add(ExerciseLabel16.Text)
        ExerciseData.Add(ExerciseLabel17.Text)
        ExerciseData.Add(ExerciseLabel18.Text)
        ExerciseData.Add(ExerciseLabel19.Text)
        ExerciseData.Add(ExerciseLabel20.Text)

        ExerciseData.Add(ExerciseLabel21.Text)
        ExerciseData.Add(ExerciseLabel22.Text)
        ExerciseData.Add(ExerciseLabel23.Text)
        ExerciseData.Add(ExerciseLabel24.Text)
        ExerciseData.Add(ExerciseLabel25.Text)

        ' Answers are trimmed here but the label texts above are not, so spaces typed around an
        ' answer do not affect the comparison in SaveReport.
        TypedData.Add(AnswerBox1.Text.Trim())
        TypedData.Add(AnswerBox2.Text.Trim())
        TypedData.Add(AnswerBox3.Text.Trim())
        TypedData.Add(AnswerBox4.Text.Trim())
        TypedData.Add(AnswerBox5.Text.Trim())

        TypedData.Add(AnswerBox6.Text.Trim())
        TypedData.Add(AnswerBox7.Text.Trim())
        TypedData.Add(AnswerBox8.Text.Trim())
        TypedData.Add(AnswerBox9.Text.Trim())
        TypedData.Add(AnswerBox10.Text.Trim())

        TypedData.Add(AnswerBox11.Text.Trim())
        TypedData.Add(AnswerBox12.Text.Trim())
        TypedData.Add(AnswerBox13.Text.Trim())
        TypedData.Add(AnswerBox14.Text.Trim())
        TypedData.Add(AnswerBox15.Text.Trim())

        TypedData.Add(AnswerBox16.Text.Trim())
        TypedData.Add(AnswerBox17.Text.Trim())
        TypedData.Add(AnswerBox18.Text.Trim())
        TypedData.Add(AnswerBox19.Text.Trim())
        TypedData.Add(AnswerBox20.Text.Trim())

        TypedData.Add(AnswerBox21.Text.Trim())
        TypedData.Add(AnswerBox22.Text.Trim())
        TypedData.Add(AnswerBox23.Text.Trim())
        TypedData.Add(AnswerBox24.Text.Trim())
        TypedData.Add(AnswerBox25.Text.Trim())
    End Sub

    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        AppConfig.ResultView = 4

        ' Order matters: SaveReport reads the lists filled by CollectEntries, and ResultForm opens
        ' only after AppConfig.DataEntryReport has been set.
        CollectEntries()
        SaveReport()

        ' ShowDialog blocks, so the button text change and the exit check below run only after
        ' ResultForm is closed.
        My.Forms.ResultForm.ShowDialog()
        SaveButton.Text = StringTable.ReadString(4048)
        ' Unless AppConfig.ReservedTextFive equals the string read from entry 3533, the whole
        ' application ends here instead of returning to this form.
        If AppConfig.ReservedTextFive <> StringTable.ReadString(3533) Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Fills the template's fixed tokens and cuts out the exercise block. It then emits one filled
    ''' copy of that block per five-entry group and writes the assembled text to a new file under
    ''' the startup folder.
    ''' </summary>
    Private Sub SaveReport()
        Dim AllExerciseHTMLFile As String = ""
        Dim ExerciseHTMLFile As String = ""
        Dim AllExercises As String = ""
        Dim OneExercise As String = ""
        Dim IterationTimes As Integer = 0
        Dim CurrentIteration As Integer = 1

        ' The whole template is read into memory; the Finally disposes the reader even if
        ' ReadToEnd throws.
        Dim file_reader As New IO.StreamReader(Application.StartupPath & StringTable.ReadString(9736))
        Try
            AllExerciseHTMLFile = file_reader.ReadToEnd()
            file_reader.Close()
        Finally
            If (file_reader IsNot Nothing) Then
                file_reader.Dispose()
            End If
        End Try

        ' Each Replace swaps every occurrence of a token. The first inserts the startup path after
        ' two character substitutions on it, and several AppConfig values are upper-cased before
        ' insertion.
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4132), Application.StartupPath.Replace(StringTable.ReadString(4167), StringTable.ReadString(4170)).Replace(StringTable.ReadString(4173), StringTable.ReadString(4042)))
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4176), AppConfig.ConfigTextOne.ToUpper)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4211), AppConfig.ConfigTextTwo)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4230), AppConfig.ConfigTextThree.ToUpper)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4263), AppConfig.ConfigTextFour.ToUpper)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4294), AppConfig.ConfigTextSix.ToUpper)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4321), AppConfig.ConfigTextSeven.ToUpper)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4342), AppConfig.ConfigTextEight)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4371), AppConfig.ConfigTextNine)
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(4400), AppConfig.ConfigTextTen.ToUpper)

        ' extract exercise template from all exercises 
        Dim ExerciseTemplateBeginIndex As Integer = AllExerciseHTMLFile.IndexOf(StringTable.ReadString(4419))
        Dim ExerciseTemplateEndIndex As Integer = AllExerciseHTMLFile.IndexOf(StringTable.ReadString(4462))

        ' The length runs through the end of the closing marker: a begin index of 100, an end
        ' index of 400 and a closing marker of 10 characters give 310. Both markers must be found,
        ' or Substring throws.
        Dim ExerciseTemplateLength As Integer = (ExerciseTemplateEndIndex - ExerciseTemplateBeginIndex) + StringTable.ReadString(4462).Length
        Dim ExerciseTemplate As String = AllExerciseHTMLFile.Substring(ExerciseTemplateBeginIndex, ExerciseTemplateLength)
        ' Removing the block leaves the surrounding template intact; the token read via entry 5153
        ' later receives all the repeated blocks.
        AllExerciseHTMLFile = AllExerciseHTMLFile.Remove(ExerciseTemplateBeginIndex, ExerciseTemplateLength)

        OneExercise = ""

        ExerciseHTMLFile = ""

        ' The division gives a Double, which is rounded on assignment to Integer. A Count of 26
        ' gives (26 - 1) / 5 = 5 iterations.
        IterationTimes = ((ExerciseData.Count - 1) / 5)
        For CurrentIteration = 1 To IterationTimes
            ExerciseHTMLFile = ExerciseTemplate
            ' Each pass starts from the untouched template copy, and the iteration number (1, 2,
            ' ...) is inserted as text.
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4501), CurrentIteration)

            ' Each group reads offsets 1 to 5 past (iteration - 1) * 5, so iteration 2 reads
            ' indexes 6 to 10 and index 0 is never read.
            Dim LastName As String = ExerciseData(((CurrentIteration - 1) * 5) + 1)
            Dim A As String = ExerciseData(((CurrentIteration - 1) * 5) + 2)
            Dim B As String = ExerciseData(((CurrentIteration - 1) * 5) + 3)
            Dim C As String = ExerciseData(((CurrentIteration - 1) * 5) + 4)
            Dim D As String = ExerciseData(((CurrentIteration - 1) * 5) + 5)

            Dim TypedLastName As String = TypedData(((CurrentIteration - 1) * 5) + 1)
            Dim TypedA As String = TypedData(((CurrentIteration - 1) * 5) + 2)
            Dim TypedB As String = TypedData(((CurrentIteration - 1) * 5) + 3)
            Dim TypedC As String = TypedData(((CurrentIteration - 1) * 5) + 4)
            Dim TypedD As String = TypedData(((CurrentIteration - 1) * 5) + 5)

            ' Each typed value falls into one of three cases. A blank answer becomes the fixed
            ' text from entry 4518. An exact match is wrapped in the same pair used for expected
            ' values. Any other answer is wrapped in the pair from entries 4623 and 4738.
            If TypedLastName.Trim.Length() = 0 Then
                TypedLastName = StringTable.ReadString(4518)
            ElseIf LastName = TypedLastName Then
                TypedLastName = StringTable.ReadString(4531) & TypedLastName & StringTable.ReadString(4608)
            Else
                TypedLastName = StringTable.ReadString(4623) & TypedLastName & StringTable.ReadString(4738)
            End If
            If TypedA.Trim.Length() = 0 Then
                TypedA = StringTable.ReadString(4518)
            ElseIf A = TypedA Then
                TypedA = StringTable.ReadString(4531) & TypedA & StringTable.ReadString(4608)
            Else
                TypedA = StringTable.ReadString(4623) & TypedA & StringTable.ReadString(4738)
            End If
            If TypedB.Trim.Length() = 0 Then
                TypedB = StringTable.ReadString(4518)
            ElseIf B = TypedB Then
                TypedB = StringTable.ReadString(4531) & TypedB & StringTable.ReadString(4608)
            Else
                TypedB = StringTable.ReadString(4623) & TypedB & StringTable.ReadString(4738)
            End If
            If TypedC.Trim.Length() = 0 Then
                TypedC = StringTable.ReadString(4518)
            ElseIf C = TypedC Then
                TypedC = StringTable.ReadString(4531) & TypedC & StringTable.ReadString(4608)
            Else
                TypedC = StringTable.ReadString(4623) & TypedC & StringTable.ReadString(4738)
            End If
            If TypedD.Trim.Length() = 0 Then
                TypedD = StringTable.ReadString(4518)
            ElseIf D = TypedD Then
                TypedD = StringTable.ReadString(4531) & TypedD & StringTable.ReadString(4608)
            Else
                TypedD = StringTable.ReadString(4623) & TypedD & StringTable.ReadString(4738)
            End If

            ' Expected values are always wrapped with the same pair as matching answers, whatever
            ' the user typed.
            LastName = StringTable.ReadString(4531) & LastName & StringTable.ReadString(4608)
            A = StringTable.ReadString(4531) & A & StringTable.ReadString(4608)
            B = StringTable.ReadString(4531) & B & StringTable.ReadString(4608)
            C = StringTable.ReadString(4531) & C & StringTable.ReadString(4608)
            D = StringTable.ReadString(4531) & D & StringTable.ReadString(4608)

            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4761), LastName)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4792), A)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4823), B)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4854), C)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4885), D)

            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(4978), TypedLastName)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(5003), TypedA)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(5028), TypedB)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(5053), TypedC)
            ExerciseHTMLFile = ExerciseHTMLFile.Replace(StringTable.ReadString(5078), TypedD)

            ' Filled blocks are concatenated in iteration order, so the report lists groups as
            ' they appear on the form.
            OneExercise = OneExercise & ExerciseHTMLFile

        Next
        AllExerciseHTMLFile = AllExerciseHTMLFile.Replace(StringTable.ReadString(5153), OneExercise)

        Dim txtWriter As IO.StreamWriter
        ' The file name joins the startup path, ConfigTextTwo, this form's Name and the current
        ' time. Two characters in the time are replaced with the string from entry 5291, so saves
        ' made at different times get different names.
        Dim LessonLink As String = Application.StartupPath & StringTable.ReadString(5194) & AppConfig.ConfigTextTwo & StringTable.ReadString(5211) & Me.Name & StringTable.ReadString(9785) & _
                Now.ToString().Replace(StringTable.ReadString(4042), StringTable.ReadString(5291)).Replace(StringTable.ReadString(4167), StringTable.ReadString(5291)) & StringTable.ReadString(5294)

        ' CreateText creates the file, or overwrites one with the same name; Close flushes the
        ' text to disk.
        txtWriter = IO.File.CreateText(LessonLink)
        txtWriter.WriteLine(AllExerciseHTMLFile)
        txtWriter.Close()
        ' The same text written to disk is kept in AppConfig.DataEntryReport for use after this
        ' method returns.
        AppConfig.DataEntryReport = AllExerciseHTMLFile
    End Sub

    ''' <summary>
    ''' Closes this form first, then shows the main menu as a child of DataEntryDesboardForm at left
    ''' 0, top 50.
    ''' </summary>
    Private Sub ReturnToMenu(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
        ' MdiParent is set before Show so the menu opens inside the dashboard, and the position is
        ' applied once it is visible.
        My.Forms.MainMenuForm.MdiParent = My.Forms.DataEntryDesboardForm
        My.Forms.MainMenuForm.Show()
        My.Forms.MainMenuForm.Left = 0
        My.Forms.MainMenuForm.Top = 50
    End Sub

End Class
End Namespace

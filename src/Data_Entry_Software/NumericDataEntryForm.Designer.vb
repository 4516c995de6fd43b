Namespace Data_Entry_Software
Partial Class NumericDataEntryForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.ExerciseLabel1 = New System.Windows.Forms.Label
        Me.AnswerBox1 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel2 = New System.Windows.Forms.Label
        Me.AnswerBox2 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel3 = New System.Windows.Forms.Label
        Me.AnswerBox3 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel4 = New System.Windows.Forms.Label
        Me.AnswerBox4 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel5 = New System.Windows.Forms.Label
        Me.AnswerBox5 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel6 = New System.Windows.Forms.Label
        Me.AnswerBox6 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel7 = New System.Windows.Forms.Label
        Me.AnswerBox7 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel8 = New System.Windows.Forms.Label
        Me.AnswerBox8 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel9 = New System.Windows.Forms.Label
        Me.AnswerBox9 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel10 = New System.Windows.Forms.Label
        Me.AnswerBox10 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel11 = New System.Windows.Forms.Label
        Me.AnswerBox11 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel12 = New System.Windows.Forms.Label
        Me.AnswerBox12 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel13 = New System.Windows.Forms.Label
        Me.AnswerBox13 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel14 = New System.Windows.Forms.Label
        Me.AnswerBox14 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel15 = New System.Windows.Forms.Label
        Me.AnswerBox15 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel16 = New System.Windows.Forms.Label
        Me.AnswerBox16 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel17 = New System.Windows.Forms.Label
        Me.AnswerBox17 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel18 = New System.Windows.Forms.Label
        Me.AnswerBox18 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel19 = New System.Windows.Forms.Label
        Me.AnswerBox19 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel20 = New System.Windows.Forms.Label
        Me.AnswerBox20 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel21 = New System.Windows.Forms.Label
        Me.AnswerBox21 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel22 = New System.Windows.Forms.Label
        Me.AnswerBox22 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel23 = New System.Windows.Forms.Label
        Me.AnswerBox23 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel24 = New System.Windows.Forms.Label
        Me.AnswerBox24 = New System.Windows.Forms.TextBox
        Me.ExerciseLabel25 = New System.Windows.Forms.Label
        Me.AnswerBox25 = New System.Windows.Forms.TextBox
        Me.CurrentCodeLabel = New System.Windows.Forms.Label
        Me.CurrentCodeTitleLabel = New System.Windows.Forms.Label
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.FillButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.ResetButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.LayoutSizer = New C1.Win.C1Sizer.C1SizerLight(Me._components)
        CType(Me.LayoutSizer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.Location = New System.Drawing.Point(12, 9)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(400, 25)
        Me.CaptionLabel.Text = "Numeric Data Entry"
        '
        'CurrentCodeTitleLabel
        '
        Me.CurrentCodeTitleLabel.Location = New System.Drawing.Point(12, 45)
        Me.CurrentCodeTitleLabel.Name = "CurrentCodeTitleLabel"
        Me.CurrentCodeTitleLabel.Size = New System.Drawing.Size(120, 23)
        Me.CurrentCodeTitleLabel.Text = "Current code:"
        '
        'CurrentCodeLabel
        '
        Me.CurrentCodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCodeLabel.Location = New System.Drawing.Point(140, 45)
        Me.CurrentCodeLabel.Name = "CurrentCodeLabel"
        Me.CurrentCodeLabel.Size = New System.Drawing.Size(200, 23)
        '
        'ExerciseLabel1
        '
        Me.ExerciseLabel1.Location = New System.Drawing.Point(12, 85)
        Me.ExerciseLabel1.Name = "ExerciseLabel1"
        Me.ExerciseLabel1.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox1
        '
        Me.AnswerBox1.Location = New System.Drawing.Point(12, 110)
        Me.AnswerBox1.Name = "AnswerBox1"
        Me.AnswerBox1.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox1.TabIndex = 1
        '
        'ExerciseLabel2
        '
        Me.ExerciseLabel2.Location = New System.Drawing.Point(197, 85)
        Me.ExerciseLabel2.Name = "ExerciseLabel2"
        Me.ExerciseLabel2.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox2
        '
        Me.AnswerBox2.Location = New System.Drawing.Point(197, 110)
        Me.AnswerBox2.Name = "AnswerBox2"
        Me.AnswerBox2.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox2.TabIndex = 2
        '
        'ExerciseLabel3
        '
        Me.ExerciseLabel3.Location = New System.Drawing.Point(382, 85)
        Me.ExerciseLabel3.Name = "ExerciseLabel3"
        Me.ExerciseLabel3.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox3
        '
        Me.AnswerBox3.Location = New System.Drawing.Point(382, 110)
        Me.AnswerBox3.Name = "AnswerBox3"
        Me.AnswerBox3.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox3.TabIndex = 3
        '
        'ExerciseLabel4
        '
        Me.ExerciseLabel4.Location = New System.Drawing.Point(567, 85)
        Me.ExerciseLabel4.Name = "ExerciseLabel4"
        Me.ExerciseLabel4.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox4
        '
        Me.AnswerBox4.Location = New System.Drawing.Point(567, 110)
        Me.AnswerBox4.Name = "AnswerBox4"
        Me.AnswerBox4.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox4.TabIndex = 4
        '
        'ExerciseLabel5
        '
        Me.ExerciseLabel5.Location = New System.Drawing.Point(752, 85)
        Me.ExerciseLabel5.Name = "ExerciseLabel5"
        Me.ExerciseLabel5.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox5
        '
        Me.AnswerBox5.Location = New System.Drawing.Point(752, 110)
        Me.AnswerBox5.Name = "AnswerBox5"
        Me.AnswerBox5.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox5.TabIndex = 5
        '
        'ExerciseLabel6
        '
        Me.ExerciseLabel6.Location = New System.Drawing.Point(12, 160)
        Me.ExerciseLabel6.Name = "ExerciseLabel6"
        Me.ExerciseLabel6.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox6
        '
        Me.AnswerBox6.Location = New System.Drawing.Point(12, 185)
        Me.AnswerBox6.Name = "AnswerBox6"
        Me.AnswerBox6.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox6.TabIndex = 6
        '
        'ExerciseLabel7
        '
        Me.ExerciseLabel7.Location = New System.Drawing.Point(197, 160)
        Me.ExerciseLabel7.Name = "ExerciseLabel7"
        Me.ExerciseLabel7.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox7
        '
        Me.AnswerBox7.Location = New System.Drawing.Point(197, 185)
        Me.AnswerBox7.Name = "AnswerBox7"
        Me.AnswerBox7.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox7.TabIndex = 7
        '
        'ExerciseLabel8
        '
        Me.ExerciseLabel8.Location = New System.Drawing.Point(382, 160)
        Me.ExerciseLabel8.Name = "ExerciseLabel8"
        Me.ExerciseLabel8.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox8
        '
        Me.AnswerBox8.Location = New System.Drawing.Point(382, 185)
        Me.AnswerBox8.Name = "AnswerBox8"
        Me.AnswerBox8.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox8.TabIndex = 8
        '
        'ExerciseLabel9
        '
        Me.ExerciseLabel9.Location = New System.Drawing.Point(567, 160)
        Me.ExerciseLabel9.Name = "ExerciseLabel9"
        Me.ExerciseLabel9.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox9
        '
        Me.AnswerBox9.Location = New System.Drawing.Point(567, 185)
        Me.AnswerBox9.Name = "AnswerBox9"
        Me.AnswerBox9.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox9.TabIndex = 9
        '
        'ExerciseLabel10
        '
        Me.ExerciseLabel10.Location = New System.Drawing.Point(752, 160)
        Me.ExerciseLabel10.Name = "ExerciseLabel10"
        Me.ExerciseLabel10.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox10
        '
        Me.AnswerBox10.Location = New System.Drawing.Point(752, 185)
        Me.AnswerBox10.Name = "AnswerBox10"
        Me.AnswerBox10.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox10.TabIndex = 10
        '
        'ExerciseLabel11
        '
        Me.ExerciseLabel11.Location = New System.Drawing.Point(12, 235)
        Me.ExerciseLabel11.Name = "ExerciseLabel11"
        Me.ExerciseLabel11.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox11
        '
        Me.AnswerBox11.Location = New System.Drawing.Point(12, 260)
        Me.AnswerBox11.Name = "AnswerBox11"
        Me.AnswerBox11.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox11.TabIndex = 11
        '
        'ExerciseLabel12
        '
        Me.ExerciseLabel12.Location = New System.Drawing.Point(197, 235)
        Me.ExerciseLabel12.Name = "ExerciseLabel12"
        Me.ExerciseLabel12.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox12
        '
        Me.AnswerBox12.Location = New System.Drawing.Point(197, 260)
        Me.AnswerBox12.Name = "AnswerBox12"
        Me.AnswerBox12.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox12.TabIndex = 12
        '
        'ExerciseLabel13
        '
        Me.ExerciseLabel13.Location = New System.Drawing.Point(382, 235)
        Me.ExerciseLabel13.Name = "ExerciseLabel13"
        Me.ExerciseLabel13.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox13
        '
        Me.AnswerBox13.Location = New System.Drawing.Point(382, 260)
        Me.AnswerBox13.Name = "AnswerBox13"
        Me.AnswerBox13.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox13.TabIndex = 13
        '
        'ExerciseLabel14
        '
        Me.ExerciseLabel14.Location = New System.Drawing.Point(567, 235)
        Me.ExerciseLabel14.Name = "ExerciseLabel14"
        Me.ExerciseLabel14.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox14
        '
        Me.AnswerBox14.Location = New System.Drawing.Point(567, 260)
        Me.AnswerBox14.Name = "AnswerBox14"
        Me.AnswerBox14.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox14.TabIndex = 14
        '
        'ExerciseLabel15
        '
        Me.ExerciseLabel15.Location = New System.Drawing.Point(752, 235)
        Me.ExerciseLabel15.Name = "ExerciseLabel15"
        Me.ExerciseLabel15.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox15
        '
        Me.AnswerBox15.Location = New System.Drawing.Point(752, 260)
        Me.AnswerBox15.Name = "AnswerBox15"
        Me.AnswerBox15.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox15.TabIndex = 15
        '
        'ExerciseLabel16
        '
        Me.ExerciseLabel16.Location = New System.Drawing.Point(12, 310)
        Me.ExerciseLabel16.Name = "ExerciseLabel16"
        Me.ExerciseLabel16.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox16
        '
        Me.AnswerBox16.Location = New System.Drawing.Point(12, 335)
        Me.AnswerBox16.Name = "AnswerBox16"
        Me.AnswerBox16.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox16.TabIndex = 16
        '
        'ExerciseLabel17
        '
        Me.ExerciseLabel17.Location = New System.Drawing.Point(197, 310)
        Me.ExerciseLabel17.Name = "ExerciseLabel17"
        Me.ExerciseLabel17.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox17
        '
        Me.AnswerBox17.Location = New System.Drawing.Point(197, 335)
        Me.AnswerBox17.Name = "AnswerBox17"
        Me.AnswerBox17.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox17.TabIndex = 17
        '
        'ExerciseLabel18
        '
        Me.ExerciseLabel18.Location = New System.Drawing.Point(382, 310)
        Me.ExerciseLabel18.Name = "ExerciseLabel18"
        Me.ExerciseLabel18.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox18
        '
        Me.AnswerBox18.Location = New System.Drawing.Point(382, 335)
        Me.AnswerBox18.Name = "AnswerBox18"
        Me.AnswerBox18.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox18.TabIndex = 18
        '
        'ExerciseLabel19
        '
        Me.ExerciseLabel19.Location = New System.Drawing.Point(567, 310)
        Me.ExerciseLabel19.Name = "ExerciseLabel19"
        Me.ExerciseLabel19.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox19
        '
        Me.AnswerBox19.Location = New System.Drawing.Point(567, 335)
        Me.AnswerBox19.Name = "AnswerBox19"
        Me.AnswerBox19.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox19.TabIndex = 19
        '
        'ExerciseLabel20
        '
        Me.ExerciseLabel20.Location = New System.Drawing.Point(752, 310)
        Me.ExerciseLabel20.Name = "ExerciseLabel20"
        Me.ExerciseLabel20.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox20
        '
        Me.AnswerBox20.Location = New System.Drawing.Point(752, 335)
        Me.AnswerBox20.Name = "AnswerBox20"
        Me.AnswerBox20.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox20.TabIndex = 20
        '
        'ExerciseLabel21
        '
        Me.ExerciseLabel21.Location = New System.Drawing.Point(12, 385)
        Me.ExerciseLabel21.Name = "ExerciseLabel21"
        Me.ExerciseLabel21.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox21
        '
        Me.AnswerBox21.Location = New System.Drawing.Point(12, 410)
        Me.AnswerBox21.Name = "AnswerBox21"
        Me.AnswerBox21.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox21.TabIndex = 21
        '
        'ExerciseLabel22
        '
        Me.ExerciseLabel22.Location = New System.Drawing.Point(197, 385)
        Me.ExerciseLabel22.Name = "ExerciseLabel22"
        Me.ExerciseLabel22.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox22
        '
        Me.AnswerBox22.Location = New System.Drawing.Point(197, 410)
        Me.AnswerBox22.Name = "AnswerBox22"
        Me.AnswerBox22.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox22.TabIndex = 22
        '
        'ExerciseLabel23
        '
        Me.ExerciseLabel23.Location = New System.Drawing.Point(382, 385)
        Me.ExerciseLabel23.Name = "ExerciseLabel23"
        Me.ExerciseLabel23.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox23
        '
        Me.AnswerBox23.Location = New System.Drawing.Point(382, 410)
        Me.AnswerBox23.Name = "AnswerBox23"
        Me.AnswerBox23.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox23.TabIndex = 23
        '
        'ExerciseLabel24
        '
        Me.ExerciseLabel24.Location = New System.Drawing.Point(567, 385)
        Me.ExerciseLabel24.Name = "ExerciseLabel24"
        Me.ExerciseLabel24.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox24
        '
        Me.AnswerBox24.Location = New System.Drawing.Point(567, 410)
        Me.AnswerBox24.Name = "AnswerBox24"
        Me.AnswerBox24.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox24.TabIndex = 24
        '
        'ExerciseLabel25
        '
        Me.ExerciseLabel25.Location = New System.Drawing.Point(752, 385)
        Me.ExerciseLabel25.Name = "ExerciseLabel25"
        Me.ExerciseLabel25.Size = New System.Drawing.Size(170, 23)
        '
        'AnswerBox25
        '
        Me.AnswerBox25.Location = New System.Drawing.Point(752, 410)
        Me.AnswerBox25.Name = "AnswerBox25"
        Me.AnswerBox25.Size = New System.Drawing.Size(170, 20)
        Me.AnswerBox25.TabIndex = 25
        '
        'NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(12, 460)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(600, 23)
        Me.NoteLabel.Text = "Type each code in the box below it. Enter moves to the next box."
        '
        'FillButton
        '
        Me.FillButton.Location = New System.Drawing.Point(12, 495)
        Me.FillButton.Name = "FillButton"
        Me.FillButton.Size = New System.Drawing.Size(100, 30)
        Me.FillButton.TabIndex = 26
        Me.FillButton.Text = "Fill"
        Me.FillButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(132, 495)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(100, 30)
        Me.SaveButton.TabIndex = 27
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(252, 495)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(100, 30)
        Me.ResetButton.TabIndex = 28
        Me.ResetButton.Text = "Reset"
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(372, 495)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(100, 30)
        Me.ExitButton.TabIndex = 29
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'LayoutSizer
        '
        Me.LayoutSizer.SetAutoResize(Me, True)
        '
        'NumericDataEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 540)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.FillButton)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.AnswerBox25)
        Me.Controls.Add(Me.ExerciseLabel25)
        Me.Controls.Add(Me.AnswerBox24)
        Me.Controls.Add(Me.ExerciseLabel24)
        Me.Controls.Add(Me.AnswerBox23)
        Me.Controls.Add(Me.ExerciseLabel23)
        Me.Controls.Add(Me.AnswerBox22)
        Me.Controls.Add(Me.ExerciseLabel22)
        Me.Controls.Add(Me.AnswerBox21)
        Me.Controls.Add(Me.ExerciseLabel21)
        Me.Controls.Add(Me.AnswerBox20)
        Me.Controls.Add(Me.ExerciseLabel20)
        Me.Controls.Add(Me.AnswerBox19)
        Me.Controls.Add(Me.ExerciseLabel19)
        Me.Controls.Add(Me.AnswerBox18)
        Me.Controls.Add(Me.ExerciseLabel18)
        Me.Controls.Add(Me.AnswerBox17)
        Me.Controls.Add(Me.ExerciseLabel17)
        Me.Controls.Add(Me.AnswerBox16)
        Me.Controls.Add(Me.ExerciseLabel16)
        Me.Controls.Add(Me.AnswerBox15)
        Me.Controls.Add(Me.ExerciseLabel15)
        Me.Controls.Add(Me.AnswerBox14)
        Me.Controls.Add(Me.ExerciseLabel14)
        Me.Controls.Add(Me.AnswerBox13)
        Me.Controls.Add(Me.ExerciseLabel13)
        Me.Controls.Add(Me.AnswerBox12)
        Me.Controls.Add(Me.ExerciseLabel12)
        Me.Controls.Add(Me.AnswerBox11)
        Me.Controls.Add(Me.ExerciseLabel11)
        Me.Controls.Add(Me.AnswerBox10)
        Me.Controls.Add(Me.ExerciseLabel10)
        Me.Controls.Add(Me.AnswerBox9)
        Me.Controls.Add(Me.ExerciseLabel9)
        Me.Controls.Add(Me.AnswerBox8)
        Me.Controls.Add(Me.ExerciseLabel8)
        Me.Controls.Add(Me.AnswerBox7)
        Me.Controls.Add(Me.ExerciseLabel7)
        Me.Controls.Add(Me.AnswerBox6)
        Me.Controls.Add(Me.ExerciseLabel6)
        Me.Controls.Add(Me.AnswerBox5)
        Me.Controls.Add(Me.ExerciseLabel5)
        Me.Controls.Add(Me.AnswerBox4)
        Me.Controls.Add(Me.ExerciseLabel4)
        Me.Controls.Add(Me.AnswerBox3)
        Me.Controls.Add(Me.ExerciseLabel3)
        Me.Controls.Add(Me.AnswerBox2)
        Me.Controls.Add(Me.ExerciseLabel2)
        Me.Controls.Add(Me.AnswerBox1)
        Me.Controls.Add(Me.ExerciseLabel1)
        Me.Controls.Add(Me.CurrentCodeLabel)
        Me.Controls.Add(Me.CurrentCodeTitleLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Name = "NumericDataEntryForm"
        Me.Text = "Numeric Data Entry Program"
        CType(Me.LayoutSizer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace

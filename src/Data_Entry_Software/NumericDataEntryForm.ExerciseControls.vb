' Declares the controls of a numbered exercise grid on a partial Windows Forms class: twenty-five
' exercise labels, a pair of labels for the code of the focused box, and answer boxes 1 to 11. The
' file only declares fields, so nothing here creates, places or fills the controls. Every field is
' Friend WithEvents, which lets code anywhere in the same assembly reach it and lets Handles
' clauses in the class bind to its events.
Imports System.Drawing
Imports System.Management
Imports System.Windows.Forms
Imports Microsoft.Win32

Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits System.Windows.Forms.Form
#Region "Windows Control Code"

    ''' <summary>
    ''' The number suffixes run from 1 to 25 without gaps, and each label's number matches the
    ''' answer box it pairs with, so adding or removing a label needs the same change on the
    ''' answer-box side.
    ''' </summary>
    Friend WithEvents ExerciseLabel1 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel2 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel3 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel4 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel5 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel6 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel7 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel8 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel9 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel10 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel11 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel12 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel13 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel14 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel15 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel16 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel17 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel18 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel19 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel20 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel21 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel22 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel23 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel24 As System.Windows.Forms.Label
    Friend WithEvents ExerciseLabel25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The code of the box that has focus, and its title.
    ''' </summary>
    Friend WithEvents CurrentCodeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new Label to it makes Visual Basic detach any
    ''' Handles-bound handlers from the old object and attach them to the new one.
    ''' </summary>
    Friend WithEvents CurrentCodeTitleLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' One answer box for each exercise label, paired by number; boxes 12 to 25 are declared in
    ''' NumericDataEntryForm.FillAndReset.vb.
    ''' </summary>
    Friend WithEvents AnswerBox1 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox3 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox4 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox5 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox6 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox7 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox8 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox9 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This run of answer boxes is complete from 1 to 11 with no gaps, matching ExerciseLabel1 to
    ''' ExerciseLabel11.
    ''' </summary>
    Friend WithEvents AnswerBox11 As System.Windows.Forms.TextBox

#End Region

End Class
End Namespace

Namespace Data_Entry_Software
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenuForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NumericDataEntryButton = New System.Windows.Forms.Button
        Me.AlphaDataEntryButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'NumericDataEntryButton
        '
        Me.NumericDataEntryButton.Location = New System.Drawing.Point(12, 12)
        Me.NumericDataEntryButton.Name = "NumericDataEntryButton"
        Me.NumericDataEntryButton.Size = New System.Drawing.Size(200, 43)
        Me.NumericDataEntryButton.TabIndex = 0
        Me.NumericDataEntryButton.Text = "Numeric Data Entry"
        Me.NumericDataEntryButton.UseVisualStyleBackColor = True
        '
        'AlphaDataEntryButton
        '
        Me.AlphaDataEntryButton.Location = New System.Drawing.Point(12, 61)
        Me.AlphaDataEntryButton.Name = "AlphaDataEntryButton"
        Me.AlphaDataEntryButton.Size = New System.Drawing.Size(200, 43)
        Me.AlphaDataEntryButton.TabIndex = 1
        Me.AlphaDataEntryButton.Text = "Alpha Data Entry"
        Me.AlphaDataEntryButton.UseVisualStyleBackColor = True
        '
        'MainMenuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 116)
        Me.Controls.Add(Me.AlphaDataEntryButton)
        Me.Controls.Add(Me.NumericDataEntryButton)
        Me.Name = "MainMenuForm"
        Me.Text = "Main Menu"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NumericDataEntryButton As System.Windows.Forms.Button
    Friend WithEvents AlphaDataEntryButton As System.Windows.Forms.Button
End Class
End Namespace

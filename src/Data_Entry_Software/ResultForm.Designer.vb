Namespace Data_Entry_Software
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResultForm))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.HindiTestResultButton = New System.Windows.Forms.Button
        Me.EnglishTestResultButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.SizerLight = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.SizerLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1119, 742)
        Me.WebBrowser1.TabIndex = 0
        '
        'HindiTestResultButton
        '
        Me.HindiTestResultButton.AutoSize = True
        Me.HindiTestResultButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HindiTestResultButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HindiTestResultButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HindiTestResultButton.Location = New System.Drawing.Point(1129, 12)
        Me.HindiTestResultButton.Name = "btnHindiTestResult"
        Me.HindiTestResultButton.Size = New System.Drawing.Size(127, 43)
        Me.HindiTestResultButton.TabIndex = 50
        Me.HindiTestResultButton.Text = "Hindi Test Result"
        Me.HindiTestResultButton.UseVisualStyleBackColor = True
        '
        'EnglishTestResultButton
        '
        Me.EnglishTestResultButton.AutoSize = True
        Me.EnglishTestResultButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnglishTestResultButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnglishTestResultButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EnglishTestResultButton.Location = New System.Drawing.Point(1129, 61)
        Me.EnglishTestResultButton.Name = "btnEnglishTestResult"
        Me.EnglishTestResultButton.Size = New System.Drawing.Size(127, 43)
        Me.EnglishTestResultButton.TabIndex = 51
        Me.EnglishTestResultButton.Text = "English Test Result"
        Me.EnglishTestResultButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.AutoSize = True
        Me.CloseButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(1129, 110)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(127, 43)
        Me.CloseButton.TabIndex = 52
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SizerLight
        '
        Me.SizerLight.SetAutoResize(Me, True)
        '
        'ResultForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 762)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.EnglishTestResultButton)
        Me.Controls.Add(Me.HindiTestResultButton)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ResultForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ResultForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SizerLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents HindiTestResultButton As System.Windows.Forms.Button
    Friend WithEvents EnglishTestResultButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SizerLight As C1.Win.C1Sizer.C1SizerLight
End Class
End Namespace

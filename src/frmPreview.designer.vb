<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreview
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.pbIcon = New System.Windows.Forms.PictureBox
        Me.pbFile = New System.Windows.Forms.PictureBox
        Me.pbInfo = New System.Windows.Forms.PictureBox
        Me.rbSideB = New System.Windows.Forms.RadioButton
        Me.rbSideA = New System.Windows.Forms.RadioButton
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbLogo
        '
        Me.pbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogo.Location = New System.Drawing.Point(19, 17)
        Me.pbLogo.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbLogo.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(258, 194)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogo.TabIndex = 0
        Me.pbLogo.TabStop = False
        '
        'pbIcon
        '
        Me.pbIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbIcon.Location = New System.Drawing.Point(19, 295)
        Me.pbIcon.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbIcon.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(258, 194)
        Me.pbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbIcon.TabIndex = 1
        Me.pbIcon.TabStop = False
        '
        'pbFile
        '
        Me.pbFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbFile.Location = New System.Drawing.Point(29, 17)
        Me.pbFile.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbFile.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbFile.Name = "pbFile"
        Me.pbFile.Size = New System.Drawing.Size(258, 194)
        Me.pbFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbFile.TabIndex = 2
        Me.pbFile.TabStop = False
        '
        'pbInfo
        '
        Me.pbInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbInfo.Location = New System.Drawing.Point(29, 295)
        Me.pbInfo.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbInfo.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(258, 194)
        Me.pbInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbInfo.TabIndex = 3
        Me.pbInfo.TabStop = False
        '
        'rbSideB
        '
        Me.rbSideB.AutoSize = True
        Me.rbSideB.BackColor = System.Drawing.Color.Transparent
        Me.rbSideB.ForeColor = System.Drawing.Color.White
        Me.rbSideB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbSideB.Location = New System.Drawing.Point(171, 247)
        Me.rbSideB.Name = "rbSideB"
        Me.rbSideB.Size = New System.Drawing.Size(106, 17)
        Me.rbSideB.TabIndex = 26
        Me.rbSideB.Text = "File && Info screen"
        Me.rbSideB.UseVisualStyleBackColor = False
        '
        'rbSideA
        '
        Me.rbSideA.AutoSize = True
        Me.rbSideA.BackColor = System.Drawing.Color.Transparent
        Me.rbSideA.Checked = True
        Me.rbSideA.ForeColor = System.Drawing.Color.White
        Me.rbSideA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbSideA.Location = New System.Drawing.Point(19, 247)
        Me.rbSideA.Name = "rbSideA"
        Me.rbSideA.Size = New System.Drawing.Size(117, 17)
        Me.rbSideA.TabIndex = 25
        Me.rbSideA.TabStop = True
        Me.rbSideA.Text = "Logo && Icon screen"
        Me.rbSideA.UseVisualStyleBackColor = False
        '
        'frmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.new_skin_preview2
        Me.ClientSize = New System.Drawing.Size(586, 508)
        Me.Controls.Add(Me.rbSideB)
        Me.Controls.Add(Me.rbSideA)
        Me.Controls.Add(Me.pbInfo)
        Me.Controls.Add(Me.pbFile)
        Me.Controls.Add(Me.pbIcon)
        Me.Controls.Add(Me.pbLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmPreview"
        Me.Text = "Preview"
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pbFile As System.Windows.Forms.PictureBox
    Friend WithEvents pbInfo As System.Windows.Forms.PictureBox
    Friend WithEvents rbSideB As System.Windows.Forms.RadioButton
    Friend WithEvents rbSideA As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResultForm))
        Me.SummaryLabel = New System.Windows.Forms.Label
        Me.Solution1Button = New System.Windows.Forms.Button
        Me.Solution2Button = New System.Windows.Forms.Button
        Me.Solution3Button = New System.Windows.Forms.Button
        Me.Solution4Button = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSize = True
        Me.SummaryLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SummaryLabel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SummaryLabel.Location = New System.Drawing.Point(12, 21)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(95, 31)
        Me.SummaryLabel.TabIndex = 0
        Me.SummaryLabel.Text = "Label1"
        '
        'Solution1Button
        '
        Me.Solution1Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Solution1Button.Location = New System.Drawing.Point(12, 157)
        Me.Solution1Button.Name = "Solution1Button"
        Me.Solution1Button.Size = New System.Drawing.Size(237, 42)
        Me.Solution1Button.TabIndex = 1
        Me.Solution1Button.Text = "Решение задачи №1"
        Me.Solution1Button.UseVisualStyleBackColor = True
        Me.Solution1Button.Visible = False
        '
        'Solution2Button
        '
        Me.Solution2Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Solution2Button.Location = New System.Drawing.Point(255, 157)
        Me.Solution2Button.Name = "Solution2Button"
        Me.Solution2Button.Size = New System.Drawing.Size(237, 42)
        Me.Solution2Button.TabIndex = 1
        Me.Solution2Button.Text = "Решение задачи №2"
        Me.Solution2Button.UseVisualStyleBackColor = True
        Me.Solution2Button.Visible = False
        '
        'Solution3Button
        '
        Me.Solution3Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Solution3Button.Location = New System.Drawing.Point(12, 205)
        Me.Solution3Button.Name = "Solution3Button"
        Me.Solution3Button.Size = New System.Drawing.Size(237, 42)
        Me.Solution3Button.TabIndex = 1
        Me.Solution3Button.Text = "Решение задачи №3"
        Me.Solution3Button.UseVisualStyleBackColor = True
        Me.Solution3Button.Visible = False
        '
        'Solution4Button
        '
        Me.Solution4Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Solution4Button.Location = New System.Drawing.Point(255, 205)
        Me.Solution4Button.Name = "Solution4Button"
        Me.Solution4Button.Size = New System.Drawing.Size(237, 42)
        Me.Solution4Button.TabIndex = 1
        Me.Solution4Button.Text = "Решение задачи №4"
        Me.Solution4Button.UseVisualStyleBackColor = True
        Me.Solution4Button.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(508, 178)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(215, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'ResultForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Teal
        Me.ClientSize = New System.Drawing.Size(834, 259)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Solution4Button)
        Me.Controls.Add(Me.Solution2Button)
        Me.Controls.Add(Me.Solution3Button)
        Me.Controls.Add(Me.Solution1Button)
        Me.Controls.Add(Me.SummaryLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ResultForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ваш результат!!!"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents Solution1Button As System.Windows.Forms.Button
    Friend WithEvents Solution2Button As System.Windows.Forms.Button
    Friend WithEvents Solution3Button As System.Windows.Forms.Button
    Friend WithEvents Solution4Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class

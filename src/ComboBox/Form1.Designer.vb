Namespace combobox
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.cbb = New System.Windows.Forms.ComboBox()
        Me.btnso1 = New System.Windows.Forms.Button()
        Me.txtso1 = New System.Windows.Forms.TextBox()
        Me.btnso2 = New System.Windows.Forms.Button()
        Me.txtso2 = New System.Windows.Forms.TextBox()
        Me.btnkq = New System.Windows.Forms.Button()
        Me.txtkq = New System.Windows.Forms.TextBox()
        Me.labkq = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cbb
        '
        Me.cbb.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbb.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb.FormattingEnabled = True
        Me.cbb.Location = New System.Drawing.Point(173, 12)
        Me.cbb.Name = "cbb"
        Me.cbb.Size = New System.Drawing.Size(121, 26)
        Me.cbb.TabIndex = 0
        '
        'btnso1
        '
        Me.btnso1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnso1.Location = New System.Drawing.Point(54, 64)
        Me.btnso1.Name = "btnso1"
        Me.btnso1.Size = New System.Drawing.Size(97, 29)
        Me.btnso1.TabIndex = 1
        Me.btnso1.Text = "Số hạng 1"
        Me.btnso1.UseVisualStyleBackColor = True
        '
        'txtso1
        '
        Me.txtso1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtso1.Location = New System.Drawing.Point(51, 119)
        Me.txtso1.Name = "txtso1"
        Me.txtso1.Size = New System.Drawing.Size(100, 24)
        Me.txtso1.TabIndex = 2
        '
        'btnso2
        '
        Me.btnso2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnso2.Location = New System.Drawing.Point(185, 64)
        Me.btnso2.Name = "btnso2"
        Me.btnso2.Size = New System.Drawing.Size(97, 29)
        Me.btnso2.TabIndex = 1
        Me.btnso2.Text = "Số hạng 2"
        Me.btnso2.UseVisualStyleBackColor = True
        '
        'txtso2
        '
        Me.txtso2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtso2.Location = New System.Drawing.Point(182, 119)
        Me.txtso2.Name = "txtso2"
        Me.txtso2.Size = New System.Drawing.Size(100, 24)
        Me.txtso2.TabIndex = 2
        '
        'btnkq
        '
        Me.btnkq.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnkq.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkq.Location = New System.Drawing.Point(312, 64)
        Me.btnkq.Name = "btnkq"
        Me.btnkq.Size = New System.Drawing.Size(97, 29)
        Me.btnkq.TabIndex = 1
        Me.btnkq.Text = "TỔNG"
        Me.btnkq.UseVisualStyleBackColor = False
        '
        'txtkq
        '
        Me.txtkq.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.txtkq.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkq.ForeColor = System.Drawing.Color.Black
        Me.txtkq.Location = New System.Drawing.Point(309, 119)
        Me.txtkq.Name = "txtkq"
        Me.txtkq.Size = New System.Drawing.Size(100, 24)
        Me.txtkq.TabIndex = 2
        '
        'labkq
        '
        Me.labkq.AutoSize = True
        Me.labkq.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labkq.Location = New System.Drawing.Point(204, 169)
        Me.labkq.Name = "labkq"
        Me.labkq.Size = New System.Drawing.Size(0, 18)
        Me.labkq.TabIndex = 3
        Me.labkq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 212)
        Me.Controls.Add(Me.labkq)
        Me.Controls.Add(Me.txtkq)
        Me.Controls.Add(Me.btnkq)
        Me.Controls.Add(Me.txtso2)
        Me.Controls.Add(Me.btnso2)
        Me.Controls.Add(Me.txtso1)
        Me.Controls.Add(Me.btnso1)
        Me.Controls.Add(Me.cbb)
        Me.Name = "Form1"
        Me.Text = "Phép tính giữa 2 số"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbb As System.Windows.Forms.ComboBox
    Friend WithEvents btnso1 As System.Windows.Forms.Button
    Friend WithEvents txtso1 As System.Windows.Forms.TextBox
    Friend WithEvents btnso2 As System.Windows.Forms.Button
    Friend WithEvents txtso2 As System.Windows.Forms.TextBox
    Friend WithEvents btnkq As System.Windows.Forms.Button
    Friend WithEvents txtkq As System.Windows.Forms.TextBox
    Friend WithEvents labkq As System.Windows.Forms.Label

End Class
End Namespace

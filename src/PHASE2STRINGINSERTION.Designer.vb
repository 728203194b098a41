<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PHASE2STRINGINSERTION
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.stringhere = New System.Windows.Forms.TextBox()
        Me.submit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'stringhere
        '
        Me.stringhere.Location = New System.Drawing.Point(93, 64)
        Me.stringhere.Name = "stringhere"
        Me.stringhere.Size = New System.Drawing.Size(187, 20)
        Me.stringhere.TabIndex = 1
        '
        'submit
        '
        Me.submit.Location = New System.Drawing.Point(288, 62)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(75, 23)
        Me.submit.TabIndex = 2
        Me.submit.Text = "Submit"
        Me.submit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Font = New System.Drawing.Font("Microsoft Tai Le", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(7, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(356, 31)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "PHASE 2 - ENTER THE STRING"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Location = New System.Drawing.Point(10, 69)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(77, 13)
        Me.lbl.TabIndex = 0
        Me.lbl.Text = "Enter String =>"
        '
        'PHASE2STRINGINSERTION
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(370, 96)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.submit)
        Me.Controls.Add(Me.stringhere)
        Me.Controls.Add(Me.lbl)
        Me.Name = "PHASE2STRINGINSERTION"
        Me.Text = "PHASE 2 -> ENTER THE STRING"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents stringhere As TextBox
    Friend WithEvents submit As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RuleInsertion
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.variable = New System.Windows.Forms.Label()
        Me.alphabet = New System.Windows.Forms.Label()
        Me.start_variable = New System.Windows.Forms.Label()
        Me.rule_number = New System.Windows.Forms.Label()
        Me.text_box_rules = New System.Windows.Forms.TextBox()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.lblRule = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.text_rule = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 69)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Variable, V ="
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 93)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Alphabet, A ="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 118)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Start Variable, S = "
        '
        'variable
        '
        Me.variable.AutoSize = True
        Me.variable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.variable.Location = New System.Drawing.Point(99, 69)
        Me.variable.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.variable.Name = "variable"
        Me.variable.Size = New System.Drawing.Size(0, 15)
        Me.variable.TabIndex = 3
        '
        'alphabet
        '
        Me.alphabet.AutoSize = True
        Me.alphabet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alphabet.Location = New System.Drawing.Point(99, 93)
        Me.alphabet.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.alphabet.Name = "alphabet"
        Me.alphabet.Size = New System.Drawing.Size(0, 15)
        Me.alphabet.TabIndex = 4
        '
        'start_variable
        '
        Me.start_variable.AutoSize = True
        Me.start_variable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.start_variable.Location = New System.Drawing.Point(129, 118)
        Me.start_variable.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.start_variable.Name = "start_variable"
        Me.start_variable.Size = New System.Drawing.Size(0, 15)
        Me.start_variable.TabIndex = 5
        '
        'rule_number
        '
        Me.rule_number.AutoSize = True
        Me.rule_number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rule_number.Location = New System.Drawing.Point(23, 160)
        Me.rule_number.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.rule_number.Name = "rule_number"
        Me.rule_number.Size = New System.Drawing.Size(10, 15)
        Me.rule_number.TabIndex = 7
        Me.rule_number.Text = " "
        '
        'text_box_rules
        '
        Me.text_box_rules.ForeColor = System.Drawing.Color.Black
        Me.text_box_rules.Location = New System.Drawing.Point(120, 159)
        Me.text_box_rules.Margin = New System.Windows.Forms.Padding(2)
        Me.text_box_rules.Name = "text_box_rules"
        Me.text_box_rules.Size = New System.Drawing.Size(147, 20)
        Me.text_box_rules.TabIndex = 8
        '
        'btnEnter
        '
        Me.btnEnter.Location = New System.Drawing.Point(271, 156)
        Me.btnEnter.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(89, 27)
        Me.btnEnter.TabIndex = 9
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'lblRule
        '
        Me.lblRule.AutoSize = True
        Me.lblRule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRule.Location = New System.Drawing.Point(418, 93)
        Me.lblRule.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRule.Name = "lblRule"
        Me.lblRule.Size = New System.Drawing.Size(0, 15)
        Me.lblRule.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Font = New System.Drawing.Font("Microsoft YaHei", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(75, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(246, 36)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "RULE INSERTION"
        '
        'text_rule
        '
        Me.text_rule.AutoSize = True
        Me.text_rule.Location = New System.Drawing.Point(23, 211)
        Me.text_rule.Name = "text_rule"
        Me.text_rule.Size = New System.Drawing.Size(37, 13)
        Me.text_rule.TabIndex = 17
        Me.text_rule.Text = "Rules:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(361, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "----------------------------------------------------------------------------------------------------------------------"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(361, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "----------------------------------------------------------------------------------------------------------------------"
        '
        'RuleInsertion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(379, 358)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.text_rule)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblRule)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.text_box_rules)
        Me.Controls.Add(Me.rule_number)
        Me.Controls.Add(Me.start_variable)
        Me.Controls.Add(Me.alphabet)
        Me.Controls.Add(Me.variable)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RuleInsertion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PHASE 1- RULE INSERTION"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents variable As Label
    Friend WithEvents alphabet As Label
    Friend WithEvents start_variable As Label
    Friend WithEvents rule_number As Label
    Friend WithEvents text_box_rules As TextBox
    Friend WithEvents btnEnter As Button
    Friend WithEvents lblRule As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents text_rule As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class

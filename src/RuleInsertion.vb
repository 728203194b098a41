''' <summary>
''' Collects a grammar's rules one at a time and stores them in PARTII's shared linked list, then
''' hands control back to PARTII. Each submission is checked against PARTII.variable_list and
''' PARTII.alphabet_list. A rule is refused if its variable already has productions. Its
''' alternatives are stored as a child chain under a row node, and row nodes are linked through
''' pnext. After the last rule, displayRules and startChomsky run and the form closes. The text box
''' handlers keep the typed rule in the form "X=&gt;body", so the body always starts at index 3.
''' </summary>
Public Class RuleInsertion
    ''' <summary>
    ''' 1-based number of the rule being entered; it is compared with num_of_rules to choose between
    ''' asking for the next rule and finishing.
    ''' </summary>
    Dim current_rule As Integer = 1
    Dim num_of_rules As Integer
    Dim builder As New Text.StringBuilder
    Dim tempRow As Node
    Dim indexTB As Integer

    Private Sub Rule_Insertion(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The rule count and labels are read from PARTII once, when the form loads.
        num_of_rules = PARTII.rule_number
        variable.Text = PARTII.variable
        alphabet.Text = PARTII.alphabet
        start_variable.Text = PARTII.start_variable
        rule_number.Text = "Enter the Rule " & current_rule.ToString & " :"
    End Sub

    Private Sub submitRules(sender As Object, e As EventArgs) Handles btnEnter.Click

        'if textbox null
        If text_box_rules.Text = Nothing Then

            MessageBox.Show("Please key in the rule.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            'get first character of the rule
            Dim chMajor As String = text_box_rules.Text.Substring(0, 1)


            'check whether the first character is in the variable list
            If PARTII.variable_list.Contains(chMajor) = True Then

                ' A length of 3 or less means only the "X=>" prefix is present: "S=>" is rejected
                ' and "S=>a" goes on to the checks.
                If text_box_rules.TextLength <= 3 Then
                    MessageBox.Show("Rule is incomplete.", "complete rule needed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    text_box_rules.Focus()
                    Exit Sub
                Else
                    ' Only lowercase characters other than ε are checked against the alphabet, so
                    ' uppercase variables and "|" pass through unchecked.
                    Dim check_letter As Char() = text_box_rules.Text.Substring(3).ToCharArray()
                    For i = 0 To check_letter.Length - 1

                        If Char.IsLower(check_letter(i)) And check_letter(i) <> "ε" Then

                            If PARTII.alphabet_list.Contains(check_letter(i)) = False Then

                                MessageBox.Show("Rule not valid.", "Please type in correct rule", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ' On failure the body is cut back to the prefix and the caret is
                                ' placed after "=>".
                                text_box_rules.Text = text_box_rules.Text.Substring(0, 3)
                                text_box_rules.Focus()
                                text_box_rules.Select(3, 0)
                                Exit Sub

                            End If
                        End If

                    Next
                    'Let's go search from the beginning of the linked list
                    tempRow = PARTII.head_node
                    Do Until tempRow Is Nothing
                        ' A row counts as a duplicate only if it already has productions, so a
                        ' matching row with no child can still be filled.
                        If chMajor = tempRow.info And tempRow.child IsNot Nothing Then
                            MessageBox.Show("Rule for variable " & chMajor & " already exist.", "Expected valid rule", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        tempRow = tempRow.pnext
                    Loop

                    'text that accepted but not located in the list, assign to the list
                    Dim rightVar As String
                    Dim splitRight As String()
                    text_rule.Text = text_rule.Text & vbCrLf & text_box_rules.Text & vbCrLf

                    rightVar = text_box_rules.Text.Substring(3)
                    ' For example, "S=>aA|ε" gives the body "aA|ε", which splits into "aA" and
                    ' "ε"; the ε alternative adds one to number_of_epsilon.
                    splitRight = rightVar.Split("|"c)

                    For i = 0 To splitRight.Length - 1
                        If splitRight(i) = "ε" Then
                            PARTII.number_of_epsilon += 1
                            PARTII.epsilon_exist = True
                        End If
                    Next

                    PARTII.current_node = PARTII.head_node

                    ' Alternatives are chained through child in the order typed, so for "aA|ε" the
                    ' row's child is "aA" and that node's child is "ε".
                    If PARTII.head_node.info = chMajor Then
                        For i = 0 To splitRight.Length - 1
                            PARTII.current_node.child = New Node
                            PARTII.current_node = PARTII.current_node.child
                            PARTII.current_node.info = splitRight(i)

                        Next
                    Else
                        ' Any other variable gets a new row appended after the current last row.
                        Do Until PARTII.current_node.pnext Is Nothing
                            PARTII.current_node = PARTII.current_node.pnext
                        Loop
                        PARTII.current_node.pnext = New Node
                        PARTII.current_node = PARTII.current_node.pnext
                        PARTII.current_node.info = chMajor

                        For i = 0 To splitRight.Length - 1
                            PARTII.current_node.child = New Node
                            PARTII.current_node = PARTII.current_node.child
                            PARTII.current_node.info = splitRight(i)

                        Next
                    End If
                    ' While rules remain, the counter and label advance and the box is cleared for
                    ' the next rule.
                    If (current_rule < num_of_rules) Then
                        current_rule += 1
                        rule_number.Text = "Enter Rule No. " & current_rule.ToString & " :"
                        Me.Hide()
                        Me.Show()
                        text_box_rules.Text = ""
                        text_box_rules.Focus()
                    Else
                        ' The collected rules are displayed before the conversion starts, and the
                        ' form closes after both calls.
                        PARTII.displayRules("lblStep1")
                        PARTII.startChomsky()
                        Me.Close()
                    End If
                End If
            Else
                ' A first character that is not a known variable clears the whole entry.
                MessageBox.Show("wrong variable", "please type in correct variable", MessageBoxButtons.OK, MessageBoxIcon.Error)
                text_box_rules.Text = ""
                text_box_rules.Focus()
            End If
        End If
    End Sub

    Private Sub txtboxRule_TextChanged(sender As Object, e As EventArgs) Handles text_box_rules.TextChanged
        ' When the first character is typed, it is uppercased and "=>" is appended. The new text
        ' is 3 characters long, so the nested TextChanged event does not append again.
        If text_box_rules.Text.Length = 1 Then

            If text_box_rules.Text <> Char.ToUpper(text_box_rules.Text) Then
                text_box_rules.Text = text_box_rules.Text.ToUpper & "=>"
            Else
                text_box_rules.Text = text_box_rules.Text & "=>"

            End If
            text_box_rules.Select(3, 0)
        End If
    End Sub

    Private Sub txtboxRule_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles text_box_rules.MouseDown
        ' Clicking cannot move the caret into the prefix.
        If text_box_rules.TextLength > 1 Then
            text_box_rules.Select(3, 0)
        End If
    End Sub

    Private Sub txtboxRule_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles text_box_rules.MouseUp
        text_box_rules.Select(3, 0)
    End Sub

    Private Sub txtboxRule_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles text_box_rules.KeyDown
        ' Keys that move the caret left, up or to either end are swallowed, so the caret cannot
        ' reach the prefix that way.
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            e.Handled = True
        End If

        indexTB = text_box_rules.SelectionStart
        ' Delete or Backspace with the caret just after "=>" clears everything, so the next
        ' character typed rebuilds the prefix.
        If indexTB = 3 Then

            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                text_box_rules.Text = ""
            End If

        End If

    End Sub

End Class

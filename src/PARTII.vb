' Reads a context-free grammar's variables, terminals and start variable from the form, checks
' them, and converts the grammar toward Chomsky normal form, showing each stage in a label and a
' message box. Submit_Click validates the input, fills the pools of unused capital and lowercase
' letters, creates the start row and shows RuleInsertion. startChomsky then runs these stages in
' order, calling displayRules between them: epsilon removal (searchEpsilon and removeEpsilon,
' repeated while epsilon_exist stays set), remove_unit_production, convertToUpper and convertCNF.
' Rows are chained through pnext from head_node. Each row's info is its left-hand variable, and
' its child chain lists the right-hand bodies as strings. Every traversal shares the current_node
' and current_row fields and re-points them at head_node on entry, and the new-variable counter a
' is reset only in Submit_Click, so convertToUpper and then convertCNF draw names from one running
' position.
Imports System.Text


Public Class PARTII
    ''' <summary>
    ''' Raw comma-separated text from text_box_variable; after splitting, each entry must be one
    ''' distinct letter from A to Z.
    ''' </summary>
    Public variable As String   'A capital letter
    ''' <summary>
    ''' Raw comma-separated text from text_box_alphabet; each entry must be one lowercase letter
    ''' from a to z or one non-letter character.
    ''' </summary>
    Public alphabet As String   'a lower letter
    Public start_variable As String   'starting variable
    Public rule_number As Integer  'Number of rules
    ''' <summary>
    ''' Split results are not trimmed, so "S, A" yields " A", which is two characters long and is
    ''' refused by the length check.
    ''' </summary>
    Public variable_list() As String = {}  'To convert variable into string array
    Public alphabet_list() As String = {} 'To convert alphabet into string array
    ''' <summary>
    ''' Body cursor shared by every traversal; each method re-points it at head_node on entry and
    ''' leaves it wherever its walk ended.
    ''' </summary>
    Public current_node As Node   'store current node pointer
    ''' <summary>
    ''' First row, holding the start variable; S-&gt;aB|b is row S with child "aB", whose child is
    ''' "b", and further rows hang off pnext.
    ''' </summary>
    Public head_node As Node     'store head node pointer
    ''' <summary>
    ''' Row cursor paired with current_node; a walk is finished when it reaches Nothing.
    ''' </summary>
    Public current_row As Node   'store the current row pointer
    ''' <summary>
    ''' Filled by searchEpsilon, from index 0, with the variable of each row that lost an ε body in
    ''' the current pass; slots it does not reach stay Nothing.
    ''' </summary>
    Public variable_with_epsilon() As String = {}   'store the variable that points to epsilon
    Public number_of_epsilon As Integer = 0    'the number of epsilon exist in rules
    ''' <summary>
    ''' Controls the loop in startChomsky; removeEpsilon clears it and sets it again only when
    ''' deleting a variable from a one-symbol body leaves ε.
    ''' </summary>
    Public epsilon_exist As Boolean = False   'mark the epsilon exist in the rules
    ''' <summary>
    ''' Scratch flag for removeEpsilon and remove_unit_production, set when a candidate body is
    ''' already in the row's list so that no duplicate is appended.
    ''' </summary>
    Public node_exist As Boolean = False  'Cehck the same node repeat or exist
    ''' <summary>
    ''' Also the loop counter of the For loops in Submit_Click, which sets it back to 0 once they
    ''' are done, so convertToUpper starts at not_used_variable(0). convertToUpper and convertCNF
    ''' both advance it once per new variable.
    ''' </summary>
    Public a As Integer = 0   'count
    Public capital_letters() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}  'store the capital letters
    Public lower_letters() As String = {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}     'store the lower letters
    ''' <summary>
    ''' Capital letters not given as variables, in A to Z order; convertToUpper and convertCNF name
    ''' new rows with not_used_variable(a).
    ''' </summary>
    Public not_used_variable() As String = {}  'store the unused variable
    ''' <summary>
    ''' Lowercase letters not given in the alphabet, in a to z order; convertCNF takes fresh
    ''' terminals from here in turn.
    ''' </summary>
    Public not_used_alphabet() As String = {}   'store the unused alphabet

    Private Sub DocButton(sender As Object, e As EventArgs) Handles btnDocumentation.Click
        ' Mono on Linux does not hand a URL to the desktop's opener by itself, so xdg-open gets it.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", "https://grammar-tool.example/documentation/")
        Else
            Process.Start("https://grammar-tool.example/documentation/")
        End If
    End Sub

    ''' <summary>
    ''' Each failed check shows a message and returns before the letter pools and head_node are
    ''' rebuilt, although variable, alphabet and the split lists have already been overwritten.
    ''' </summary>
    Private Sub Submit_Click(sender As Object, e As EventArgs) Handles btnEnter.Click   'take input from user
        If (text_box_variable.Text = String.Empty Or text_box_alphabet.Text = String.Empty Or text_box_start_variable.Text = String.Empty Or numRules.Text = String.Empty) Then
            MessageBox.Show("Please enter all the details before conversion.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            variable = text_box_variable.Text
            alphabet = text_box_alphabet.Text
            start_variable = text_box_start_variable.Text
            ' Convert.ToInt32 throws on a non-numeric rule count. An empty one is refused by the
            ' check above.
            rule_number = Convert.ToInt32(numRules.Text)
            ' "S,A,B" gives {"S","A","B"}; a trailing or doubled comma gives an empty entry, which
            ' the length check below refuses.
            variable_list = variable.Split(",")
            alphabet_list = alphabet.Split(",")

            'Check whether the variable repeat or not
            If variable_list.Length > 1 Then
                ' Compares every ordered pair, so each duplicate would be found twice, but the
                ' first hit returns; the loop counter is the field a, not a local.
                For a = 0 To variable_list.Length - 1
                    For j = 0 To variable_list.Length - 1
                        If a <> j Then
                            If variable_list(a) = variable_list(j) Then
                                MessageBox.Show("Variable,V has repeat values, please fix it.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return

                            End If
                        End If
                    Next

                Next
            End If

            'check whether the variable valid or not
            For a = 0 To variable_list.Length - 1
                Dim check_variable As Boolean = False
                Dim temp_variable As String = variable_list(a)
                ' Each entry must be exactly one character, so "AB" or an empty entry fails here
                ' before the letter lookup.
                If temp_variable.Length > 1 Or temp_variable.Length = 0 Then
                    MessageBox.Show("Your Variable,V is not valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                ' The linear lookup in capital_letters limits variables to A to Z; lowercase
                ' letters and digits fail.
                For j As Integer = 0 To capital_letters.Length - 1
                    If temp_variable = capital_letters(j) Then
                        check_variable = True
                        Exit For
                    End If
                Next
                If check_variable = False Then
                    MessageBox.Show("Your Variable,V is not valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Next

            ' Counts alphabet entries that are not letters; they are allowed as terminals but take
            ' no letter out of the lowercase pool, so the pool size below adds them back.
            Dim alphabet_count As Integer = 0

            'check whether the alphabet repeat or not
            If alphabet_list.Length > 1 Then
                For a = 0 To alphabet_list.Length - 1
                    For j = 0 To alphabet_list.Length - 1
                        If a <> j Then
                            If alphabet_list(a) = alphabet_list(j) Then
                                MessageBox.Show("Alphabet,Σ is not valid, please enter again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return

                            End If
                        End If
                    Next

                Next
            End If

            'check whether the alphabet is valid or not
            For index As Integer = 0 To alphabet_list.Length - 1
                Dim check_alphabet As Boolean = False
                Dim temp_alphabet As String = alphabet_list(index)
                If temp_alphabet.Length > 1 Or temp_alphabet.Length = 0 Then
                    MessageBox.Show("Please enter valid Alphabet,Σ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                If (temp_alphabet.Length = 1) Then
                    ' The one-character string is converted to its Char. Letters must be found in
                    ' a to z, while a non-letter such as "0" skips the lookup and is only counted.
                    If (Char.IsLetter(alphabet_list(index))) Then
                        For j As Integer = 0 To lower_letters.Length - 1
                            If temp_alphabet = lower_letters(j) Then
                                check_alphabet = True
                                Exit For
                            End If
                        Next
                        If check_alphabet = False Then
                            MessageBox.Show("Please enter valid Alphabet,Σ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                    Else
                        alphabet_count = alphabet_count + 1
                    End If
                End If
            Next

            'check whether start variable is valid or not
            ' An empty start variable was rejected above, so only a length over one is checked
            ' here.
            If (start_variable.Length > 1) Then
                MessageBox.Show("Start Variable has only one letter!.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim check_start_variable As Boolean = False
            ' The start variable must equal one listed variable; the loop continues after a match,
            ' which changes nothing.
            For i = 0 To variable_list.Length - 1
                If start_variable = variable_list(i) Then
                    check_start_variable = True
                End If
            Next
            If check_start_variable = False Then
                MessageBox.Show("Please enter a starting variable,S according to the list of variables,V inserted earlier.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            'store the unused variable.
            a = 0
            Dim b As Integer = 0
            ' The checks above make every variable a distinct capital, so 26 minus their number
            ' letters remain; V = S,A,B gives 23 slots, C to R then T to Z. With all 26 used the
            ' upper bound is -1 and the array is empty.
            Dim total_not_used_variable As Integer = capital_letters.Length
            total_not_used_variable = total_not_used_variable - variable_list.Length
            not_used_variable = New String(total_not_used_variable - 1) {}  'To store the unused variable
            Dim check_exist_use As Boolean = False
            ' Fills the pool in alphabetical order, with b pointing at the next free slot.
            For index = 0 To capital_letters.Length - 1
                check_exist_use = False
                For i = 0 To variable_list.Length - 1
                    If capital_letters(index) = variable_list(i) Then
                        check_exist_use = True
                    End If
                Next
                If check_exist_use = False Then
                    not_used_variable(b) = capital_letters(index)
                    b = b + 1
                End If
            Next

            'store the unused alphabet.

            b = 0
            ' Only letter entries leave the pool, so its size is 26 minus the entries plus the
            ' non-letters; Σ = a,b,0 gives 26 - 3 + 1 = 24 slots, c to z.
            Dim total_not_used_alphabet As Integer = lower_letters.Length
            total_not_used_alphabet = total_not_used_alphabet - alphabet_list.Length
            total_not_used_alphabet = total_not_used_alphabet + alphabet_count
            not_used_alphabet = New String(total_not_used_alphabet - 1) {}  'To store the unused alphabet
            For index = 0 To lower_letters.Length - 1
                check_exist_use = False
                For i = 0 To alphabet_list.Length - 1
                    ' A non-letter entry never equals a lowercase letter, so it leaves the pool
                    ' untouched, which matches the size computed above.
                    If lower_letters(index) = alphabet_list(i) Then
                        check_exist_use = True
                    End If
                Next
                If check_exist_use = False Then
                    not_used_alphabet(b) = lower_letters(index)
                    b = b + 1
                End If

            Next

            ' The start variable becomes the first row, with no bodies yet, and both cursors point
            ' at it while RuleInsertion is open.
            head_node = New Node()
            head_node.info = start_variable
            current_node = head_node
            current_row = head_node

            Me.Controls.Add(Panel22)
            ' Show is modeless, so this handler returns as soon as RuleInsertion appears.
            RuleInsertion.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs the stages in order, each on the grammar left by the one before. Message boxes appear
    ''' for steps 1, 2, 3 and 5, while lblStep4 is filled without one, and btnPhase2 is revealed
    ''' only after the last stage.
    ''' </summary>
    Public Sub startChomsky()
        displayRules("lblStep1")
        MessageBox.Show(lblStep1.Text, "Step 1: Original CF Grammar")
        ' Each pass removes at most one ε body per row and adds the bodies obtained by deleting
        ' nullable variables. With A->ε and B->A, the first pass gives B the body ε, and the next
        ' pass removes it and deletes B inside other bodies.
        While (epsilon_exist = True)
            ' Each pass starts from an empty list with a slot for every row, since the rows never
            ' outnumber the rules plus the start row. searchEpsilon fills it from index 0.
            ReDim variable_with_epsilon(rule_number)
            searchEpsilon()
            removeEpsilon()
        End While
        epsilon_exist = False
        displayRules("lblStep2")
        MessageBox.Show(lblStep2.Text, "Step2: remove epsilon")

        remove_unit_production()
        displayRules("lblStep3")
        MessageBox.Show(lblStep3.Text, "Step3: remove unit production")

        ' Runs before convertCNF so that every body longer than one symbol holds only variables
        ' when convertCNF pairs them up.
        convertToUpper()

        displayRules("lblStep4")

        convertCNF()


        displayRules("lblStep5")
        MessageBox.Show(lblStep5.Text, "Step4: Final Chomsky Form")
        btnPhase2.Visible = True
    End Sub

    ''' <summary>
    ''' Walks rows by pnext and bodies by child, writing one "X-&gt;b1|b2" line per row; lblname is
    ''' looked up by control name among Panel2's controls. It leaves both cursors at Nothing.
    ''' </summary>
    Public Sub displayRules(ByVal lblname)  'display the rules
        Dim display_rules As New StringBuilder
        current_node = head_node
        current_row = head_node
        While current_row IsNot Nothing
            display_rules.Append(current_node.info + "->")
            current_node = current_node.child
            While current_node IsNot Nothing
                display_rules.Append(current_node.info + "|")
                current_node = current_node.child
            End While
            ' Drops the separator after the last body, so "S->aB|b|" becomes "S->aB|b".
            display_rules.Length -= 1
            display_rules.AppendLine()
            current_row = current_row.pnext
            current_node = current_row
        End While
        Panel2.Controls(lblname).Text = display_rules.ToString()
    End Sub

    ''' <summary>
    ''' In each row, finds the first body equal to "ε", unlinks it and records the row's variable,
    ''' so each row gives up at most one ε body per call.
    ''' </summary>
    Public Sub searchEpsilon()   'Search epsilon and store the variable pointing to epsilon
        current_node = head_node
        current_row = head_node
        Dim count As Integer = 0
        While current_row IsNot Nothing
            While current_node.child IsNot Nothing
                ' temp_node trails one node behind, so the ε node can be unlinked by pointing its
                ' predecessor past it.
                Dim temp_node As Node = current_node
                current_node = current_node.child
                If current_node.info = "ε" Then
                    variable_with_epsilon(count) = current_row.info
                    count = count + 1
                    ' A middle ε node is bypassed by giving its predecessor its successor; a last
                    ' one is cut off by clearing the predecessor's child. Exit While then ends the
                    ' scan of this row.
                    If current_node.child IsNot Nothing Then
                        temp_node.child = current_node.child
                        current_node = temp_node.child
                    Else
                        current_node = Nothing
                        temp_node.child = current_node
                    End If
                    Exit While
                End If
            End While
            current_row = current_row.pnext
            current_node = current_row
        End While
    End Sub

    ''' <summary>
    ''' Every occurrence of a recorded variable in a body yields a new body with only that
    ''' occurrence deleted, appended unless the row already has it. With A recorded, S-&gt;aAbA
    ''' gains "abA" and "aAb", and when the walk later reaches "abA" it adds "ab" too.
    ''' </summary>
    Public Sub removeEpsilon()   'remove epsilon in each variable pointing to epsilon
        current_node = head_node
        current_row = head_node
        ' Cleared first, so the loop in startChomsky stops unless this pass creates a new ε body.
        epsilon_exist = False
        For j As Integer = 0 To variable_with_epsilon.Length - 1
            While current_row IsNot Nothing
                node_exist = False
                While current_node.child IsNot Nothing
                    current_node = current_node.child
                    Dim temp_new_node As Node = current_node
                    Dim current_node_char As Char() = current_node.info.ToCharArray
                    For index As Integer = 0 To current_node_char.Length - 1
                        For search_epsilon As Integer = 0 To variable_with_epsilon.Length - 1
                            If current_node_char(index) = variable_with_epsilon(search_epsilon) Then
                                Dim displayInfo As String = ""


                                Dim locate_same_node As Node = current_row

                                ' Deleting the only symbol leaves nothing, which is written as
                                ' "ε"; that new ε body is what keeps the outer loop in
                                ' startChomsky running.
                                If current_node_char.Length > 1 Then
                                    For all_node As Integer = 0 To current_node_char.Length - 1
                                        If Not (index = all_node) Then
                                            displayInfo = displayInfo + current_node_char(all_node)
                                        End If
                                    Next
                                Else
                                    displayInfo = "ε"
                                    epsilon_exist = True
                                End If

                                node_exist = False
                                ' Scans the row's whole list, so a body already present, whether
                                ' original or added earlier in this pass, is not added again.
                                While locate_same_node.child IsNot Nothing
                                    locate_same_node = locate_same_node.child
                                    If locate_same_node.info = displayInfo Then
                                        node_exist = True
                                    End If
                                End While

                                If node_exist = False Then
                                    ' Walks from the body being scanned to the end of the list, so
                                    ' new bodies always go last and the outer walk reaches them
                                    ' later.
                                    While temp_new_node.child IsNot Nothing
                                        temp_new_node = temp_new_node.child
                                    End While
                                    temp_new_node.child = New Node()
                                    temp_new_node = temp_new_node.child
                                    temp_new_node.info = displayInfo
                                End If
                            End If
                        Next
                    Next
                End While
                current_row = current_row.pnext
                current_node = current_row
            End While
        Next


    End Sub

    ''' <summary>
    ''' Replaces a body that is a single upper-case symbol with the bodies of that variable's row.
    ''' With S-&gt;A|b and A-&gt;a|c, "A" is unlinked and "a" and "c" are appended, giving
    ''' S-&gt;b|a|c; a body like A in row A is simply dropped.
    ''' </summary>
    Public Sub remove_unit_production()  'remove unit production follow by extra step based on book
        current_node = head_node
        current_row = head_node
        While current_row IsNot Nothing
            While current_node.child IsNot Nothing
                Dim temp_node As Node = current_node
                current_node = current_node.child
                Dim check_capital As Char() = current_node.info.ToCharArray
                ' A one-character body that equals its own upper case is treated as a variable, so
                ' lowercase terminals fail this test.
                If check_capital.Length = 1 And check_capital(0) = Char.ToUpper(check_capital(0)) Then
                    Dim locate_node As Node = head_node
                    While locate_node IsNot Nothing
                        ' A unit body naming the row's own variable is unlinked without copying
                        ' anything, and the scan goes on from its successor or its predecessor.
                        If check_capital(0) = current_row.info Then
                            If current_node.child IsNot Nothing Then
                                temp_node.child = current_node.child
                                current_node = temp_node.child
                            Else
                                current_node = temp_node
                                temp_node.child = Nothing
                            End If
                            Exit While
                        End If
                        If (locate_node.info = check_capital(0)) Then
                            ' With a successor, the unit body is unlinked and current_node moves
                            ' to the row's last body, where copies are attached. As the last body,
                            ' it is kept and the copies follow it.
                            If (current_node.child IsNot Nothing) Then
                                temp_node.child = current_node.child
                                current_node = temp_node.child
                                While (current_node.child IsNot Nothing)
                                    current_node = current_node.child
                                End While
                            End If
                            Dim temp_new_node As Node
                            ' Each body of the target row is copied unless the current row's list,
                            ' scanned from current_row, already holds it.
                            While (locate_node.child IsNot Nothing)
                                temp_new_node = current_row
                                node_exist = False
                                locate_node = locate_node.child
                                While (temp_new_node.child IsNot Nothing)
                                    temp_new_node = temp_new_node.child
                                    If (temp_new_node.info = locate_node.info) Then
                                        node_exist = True
                                    End If
                                End While
                                If (node_exist = False) Then
                                    current_node.child = New Node()
                                    current_node = current_node.child
                                    current_node.info = locate_node.info
                                End If
                            End While
                            ' Going back to the row's start makes the inner While rescan this row,
                            ' so copied bodies that are themselves single variables are replaced
                            ' in turn.
                            current_node = current_row
                        End If
                        locate_node = locate_node.pnext
                    End While
                End If
            End While
            current_row = current_row.pnext
            current_node = current_row
        End While
    End Sub

    ''' <summary>
    ''' For a terminal inside a body of two or more symbols, appends a row named by the next unused
    ''' variable whose only body is that terminal, then replaces the terminal in every long body.
    ''' With C next, S-&gt;aB|a becomes S-&gt;CB|a plus C-&gt;a; the lone "a" stays because
    ''' one-symbol bodies are skipped.
    ''' </summary>
    Public Sub convertToUpper()    'convert the lower letter to capital letter

        Dim check_upper_letter As Boolean = False

        current_node = head_node

        current_row = head_node

        Dim create_rule As String

        While current_row IsNot Nothing

            While current_node.child IsNot Nothing
                current_node = current_node.child
                Dim current_node_char As Char() = current_node.info.ToCharArray
                If current_node_char.Length > 1 Then
                    For index As Integer = 0 To current_node_char.Length - 1

                        check_upper_letter = False

                        ' A character counts as a terminal when it is lowercase or not a letter,
                        ' so digits and symbols from Σ are replaced as well.
                        If current_node_char(index) <> Char.ToUpper(current_node_char(index)) Or Not Char.IsLetter(current_node_char(index)) Then
                            check_upper_letter = True

                            Dim temp_old_node As Node = head_node

                            ' Walks to the last row so the new row is appended after every
                            ' existing one.
                            While temp_old_node.pnext IsNot Nothing

                                temp_old_node = temp_old_node.pnext
                            End While

                            temp_old_node.pnext = New Node()

                            temp_old_node = temp_old_node.pnext

                            temp_old_node.info = not_used_variable(a)

                            Dim temp_old_node2 As Node = temp_old_node

                            temp_old_node2.child = New Node()

                            temp_old_node2 = temp_old_node2.child

                            temp_old_node2.info = current_node_char(index)

                            temp_old_node = head_node

                            ' Rewrites every body longer than one symbol in all rows, including
                            ' the row being scanned.
                            While temp_old_node IsNot Nothing
                                temp_old_node2 = temp_old_node
                                While temp_old_node2.child IsNot Nothing
                                    temp_old_node2 = temp_old_node2.child
                                    Dim temp_old_node2_char = temp_old_node2.info.ToCharArray
                                    If temp_old_node2_char.Length > 1 Then
                                        For replace As Integer = 0 To temp_old_node2_char.Length - 1
                                            If temp_old_node2_char(replace) = current_node_char(index) Then
                                                create_rule = ""
                                                ' Every position holding the same character becomes
                                                ' the new variable, so "aBa" becomes "CBC" in one
                                                ' step; Exit For then ends the search in this body.
                                                For charRule As Integer = 0 To temp_old_node2_char.Length - 1
                                                    If temp_old_node2_char(replace) = temp_old_node2_char(charRule) Then
                                                        create_rule = create_rule + not_used_variable(a)
                                                    Else
                                                        create_rule = create_rule + temp_old_node2_char(charRule)
                                                    End If
                                                Next
                                                temp_old_node2.info = create_rule
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End While
                                temp_old_node = temp_old_node.pnext
                            End While

                            temp_old_node = head_node

                            ' The next new row takes the next pool entry, and convertCNF continues
                            ' from this position.
                            a += 1

                            ' Restarts the whole scan from head_node; check_upper_letter stays
                            ' True, so the row is not advanced below.
                            current_row = head_node

                            current_node = head_node

                            Exit While
                        End If
                    Next
                End If
            End While

            ' Only a row finished without a replacement moves the cursor on.
            If check_upper_letter = False Then

                current_row = current_row.pnext

                current_node = current_row
            End If

        End While


    End Sub

    ''' <summary>
    ''' Bodies of three or more symbols are cut into pairs, each named by a new variable, until
    ''' every body has at most two symbols. A body that is one capital letter is replaced by a fresh
    ''' terminal. After any change, the scan restarts from head_node.
    ''' </summary>
    Public Sub convertCNF()  'change the rule more than two capital letters/ 1 capital letter into CNF
        current_node = head_node
        current_row = head_node
        ' placment_store is the index of the last pair to create, and placement_point is the
        ' position where the first pair starts.
        Dim placment_store As Integer = 0
        Dim in_pair_string As String
        Dim placement_point As Integer = 0
        Dim temp_old_node As Node
        Dim temp_old_node2 As Node
        Dim temp_new_node As Node
        Dim temp_new_node2 As Node
        Dim check_more_than_2 As Boolean = False
        Dim check_exist_node As Boolean = False
        Dim store_pair() As String = {}  'Will store the in pair together
        Dim store_not_used_variable() As String = {}
        Dim count_store As Integer = 0
        Dim count_not_used_alphabet As Integer = 0
        While current_row IsNot Nothing

            While current_node.child IsNot Nothing

                current_node = current_node.child
                Dim current_node_char As Char() = current_node.info.ToCharArray
                check_more_than_2 = False
                If current_node_char.Length > 2 Then
                    in_pair_string = ""
                    placment_store = 0
                    placement_point = 0
                    check_more_than_2 = True
                    count_store = 0

                    ' An even length gives len/2 pairs from position 0, so "ABCD" gives "AB" and
                    ' "CD" with placment_store 1. An odd length gives one pair from position 1, so
                    ' "ABC" gives only "BC", leaving the first symbol for a later round.
                    If current_node_char.Length Mod 2 = 0 Then
                        placment_store = current_node_char.Length / 2
                        placment_store = placment_store - 1
                    Else
                        placement_point = 1
                    End If
                    ' store_pair(i) and store_not_used_variable(i) keep each pair beside its new
                    ' variable for the substitution sweep below.
                    ReDim store_pair(placment_store)
                    ReDim store_not_used_variable(placment_store)
                    For pair_index As Integer = 0 To placment_store
                        temp_old_node = head_node
                        temp_old_node2 = head_node
                        in_pair_string = current_node_char(placement_point) + current_node_char(placement_point + 1)
                        placement_point = placement_point + 2

                        While temp_old_node.pnext IsNot Nothing
                            temp_old_node = temp_old_node.pnext
                        End While
                        temp_old_node.pnext = New Node()

                        temp_old_node = temp_old_node.pnext

                        temp_old_node2 = temp_old_node

                        ' Each pair gets its own new row, such as X->AB; the same pair twice in
                        ' one body, as in "ABAB", gets two different variables.
                        temp_old_node.info = not_used_variable(a)
                        store_not_used_variable(count_store) = not_used_variable(a)

                        temp_old_node2.child = New Node

                        temp_old_node2 = temp_old_node2.child

                        temp_old_node2.info = in_pair_string
                        store_pair(count_store) = in_pair_string
                        count_store = count_store + 1
                        a += 1
                    Next
                    temp_new_node = head_node

                    temp_new_node2 = head_node

                    placement_point = 0

                    current_row = head_node

                    current_node = head_node

                    ' Sweeps every body longer than two in all rows; an adjacent pair equal to a
                    ' stored pair is replaced by its variable, and a changed body restarts the
                    ' sweep from head_node.
                    While temp_new_node IsNot Nothing
                        While temp_new_node2.child IsNot Nothing
                            temp_new_node2 = temp_new_node2.child
                            Dim temp_new_node2_char As Char() = temp_new_node2.info.ToCharArray
                            placement_point = 0
                            check_exist_node = False
                            If temp_new_node2_char.Length > 2 Then

                                For pair_position As Integer = 0 To temp_new_node2_char.Length - 2
                                    in_pair_string = temp_new_node2_char(placement_point) + temp_new_node2_char(placement_point + 1)
                                    For store_pair_index As Integer = 0 To store_pair.Length - 1
                                        If in_pair_string = store_pair(store_pair_index) Then
                                            temp_new_node2.info = ""
                                            check_exist_node = True
                                            ' Each rebuild copies from the character array read
                                            ' before the loop, so when two pairs match, the later
                                            ' one decides the text and the restart handles the
                                            ' other: "ABCD" with X=AB and Y=CD becomes "ABY", then
                                            ' "XY".
                                            For exist_node2 As Integer = 0 To temp_new_node2_char.Length - 1
                                                If exist_node2 = placement_point Then
                                                    temp_new_node2.info = temp_new_node2.info + store_not_used_variable(store_pair_index)
                                                Else
                                                    If exist_node2 = placement_point + 1 Then
                                                    Else
                                                        temp_new_node2.info = temp_new_node2.info + temp_new_node2_char(exist_node2)
                                                    End If

                                                End If
                                            Next
                                        End If
                                    Next
                                    placement_point = placement_point + 1
                                Next
                                ' After a change the sweep restarts from head_node, so bodies that
                                ' are still long are paired again.
                                If check_exist_node = True Then
                                    temp_new_node = head_node
                                    temp_new_node2 = head_node
                                End If
                            End If
                        End While
                        ' Moves to the next row only when the last body examined was unchanged.
                        If check_exist_node = False Then
                            temp_new_node = temp_new_node.pnext
                            temp_new_node2 = temp_new_node
                        End If

                    End While

                ElseIf current_node_char.Length = 1 And current_node_char(0) = Char.ToUpper(current_node_char(0)) And Char.IsLetter(current_node_char(0)) Then
                    ' A one-capital body gets the next unused terminal: a row with that letter as
                    ' its variable and the terminal as its only body is appended, and every body
                    ' equal to that letter becomes the terminal. With c unused, S->A yields S->c
                    ' and a new row A->c.
                    temp_old_node = head_node
                    temp_old_node2 = head_node
                    check_more_than_2 = True
                    While temp_old_node.pnext IsNot Nothing
                        temp_old_node = temp_old_node.pnext
                    End While
                    temp_old_node.pnext = New Node()
                    temp_old_node = temp_old_node.pnext
                    temp_old_node.info = current_node_char(0)

                    temp_old_node2 = temp_old_node
                    temp_old_node2.child = New Node()
                    temp_old_node2 = temp_old_node2.child
                    temp_old_node2.info = not_used_alphabet(count_not_used_alphabet)

                    current_row = head_node

                    current_node = head_node

                    temp_new_node = head_node

                    temp_new_node2 = head_node

                    While temp_new_node IsNot Nothing
                        While temp_new_node2.child IsNot Nothing
                            temp_new_node2 = temp_new_node2.child
                            Dim origin_rules_char As Char() = temp_new_node2.info.ToCharArray
                            check_exist_node = False
                            ' Only one-symbol bodies equal to the capital being replaced are
                            ' rewritten; after each rewrite the sweep restarts from head_node.
                            If origin_rules_char.Length = 1 And origin_rules_char(0) = Char.ToUpper(current_node_char(0)) Then
                                If origin_rules_char(0) = current_node_char(0) Then
                                    check_exist_node = True
                                    temp_new_node2.info = not_used_alphabet(count_not_used_alphabet)
                                    temp_new_node = head_node
                                    temp_new_node2 = head_node

                                End If
                            End If
                        End While
                        If check_exist_node = False Then
                            temp_new_node = temp_new_node.pnext
                            temp_new_node2 = temp_new_node
                        End If
                    End While
                    ' Each one-capital body that is handled uses up one terminal, taken in a to z
                    ' order.
                    count_not_used_alphabet = count_not_used_alphabet + 1
                End If
            End While

            ' As in convertToUpper, the row advances only when its last body was untouched;
            ' otherwise both cursors already point back at head_node.
            If check_more_than_2 = False Then

                current_row = current_row.pnext

                current_node = current_row
            End If

        End While
    End Sub

    Private Sub txtBoxV1_GotFocus(sender As Object, e As EventArgs) Handles text_box_variable.GotFocus

    End Sub

    Private Sub txtboxV1_LostFocus(sender As Object, e As EventArgs) Handles text_box_variable.LostFocus

    End Sub

    Private Sub txtboxA1_GotFocus(sender As Object, e As EventArgs) Handles text_box_alphabet.GotFocus

    End Sub

    Private Sub txtboxA1_LostFocus(sender As Object, e As EventArgs) Handles text_box_alphabet.LostFocus

    End Sub

    Private Sub txtboxS1_GotFocus(sender As Object, e As EventArgs) Handles text_box_start_variable.GotFocus

    End Sub

    Private Sub txtboxS1_LostFocus(sender As Object, e As EventArgs) Handles text_box_start_variable.LostFocus

    End Sub

    ''' <summary>
    ''' Opened modally; btnPhase2 is only made visible at the end of startChomsky.
    ''' </summary>
    Private Sub btnPhase2_Click(sender As Object, e As EventArgs) Handles btnPhase2.Click
        PHASE2STRINGINSERTION.ShowDialog()
    End Sub

    Private Sub lbl2_Click(sender As Object, e As EventArgs) Handles lbl2.Click

    End Sub

    Private Sub Panel22_Paint(sender As Object, e As PaintEventArgs) Handles Panel22.Paint

    End Sub

    ''' <summary>
    ''' Hides the captions and the first four step labels at load; displayRules later writes text
    ''' into them but does not show them.
    ''' </summary>
    Private Sub PARTII_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl1.Hide()
        lbl2.Hide()
        Label2.Hide()
        Label3.Hide()
        lblStep1.Hide()
        lblStep2.Hide()
        lblStep3.Hide()
        lblStep4.Hide()
    End Sub


End Class

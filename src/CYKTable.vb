''' <summary>
''' Runs the CYK membership test on the string typed in PHASE2STRINGINSERTION, using the grammar in
''' PARTII's rule list, and shows the table as a triangle of read-only text boxes. The load handler
''' fills one row at a time and calls make_table for each cell, which stores in fin(x, y) the
''' variables that derive the y + 1 characters starting at x. The top cell then decides whether
''' wrong or right is shown.
''' </summary>
Public Class CYKTable

    Dim str() As Char = PHASE2STRINGINSERTION.stringhere.Text
    Dim strLength As Integer = PHASE2STRINGINSERTION.stringhere.Text.Length()
    ''' <summary>
    ''' Indices run from 0 to strLength inclusive, but only cells with x + y below strLength are
    ''' filled, and the rest stay Nothing.
    ''' </summary>
    Dim fin(strLength, strLength) As String

    ''' <summary>
    ''' Row inY can only be built after rows 0 to inY - 1, which the row-by-row loop in
    ''' CYKTable_Load guarantees.
    ''' </summary>
    Sub make_table(ByVal inX As Integer, ByVal inY As Integer)

        ' If inY equal to 0, then we read 1st row
        If inY = 0 Then
            ' Obtain value for 1st row, given the current line
            fin(inX, inY) = checkVal(str(inX))
        Else


            ' For split i, the left part is fin(inX, i) and the right part is fin(inX + i + 1, inY
            ' - i - 1), so xa and ya move in opposite directions; for "abc", cell (0, 2) pairs
            ' (0,0) with (1,1), then (0,1) with (2,0).
            Dim xa As Integer = inX + 1
            Dim ya As Integer = inY - 1
            Dim temp As String

            For i As Integer = 0 To inY - 1

                ' If either side is empty, nothing derives that part, so this split adds nothing.
                If fin(inX, i) IsNot Nothing And fin(xa, ya) IsNot Nothing Then

                    Dim firstVal() As Char = fin(inX, i).ToCharArray
                    Dim secondVal() As Char = fin(xa, ya).ToCharArray

                    For j As Integer = 0 To firstVal.Length - 1

                        For k As Integer = 0 To secondVal.Length - 1
                            temp = firstVal(j) & secondVal(k)
                            For Each head As Char In checkVal(temp)
                                ' A head is appended only when it is not already present; the cell
                                ' starts as Nothing, which InStr treats as empty.
                                If InStr(fin(inX, inY), head) = 0 Then fin(inX, inY) &= head
                            Next
                        Next

                    Next

                End If
                xa += 1
                ya -= 1

            Next

        End If

    End Sub

    ''' <summary>
    ''' Walks each rule head through pnext and each of its alternatives through child, appending the
    ''' head's info for every alternative equal to val; gives "" when nothing matches.
    ''' </summary>
    Public Function checkVal(ByRef val As String) As String

        Dim prule As Node = PARTII.head_node
        Dim crule As Node
        Dim result As String = ""

        While (prule IsNot Nothing)
            crule = prule.child
            While (crule IsNot Nothing)
                If val = crule.info Then
                    result &= prule.info
                Else
                    result = result + ""
                End If
                crule = crule.child
            End While
            prule = prule.pnext
        End While

        Return result
    End Function

    Private Sub CYKTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CenterToScreen()

        Dim sWidth As Integer = 60
        Dim sHeight As Integer = 60

        Dim x1 As Integer = 60
        Dim y1 As Integer = 80
        Dim count As Integer = 20


        For i As Integer = 0 To str.Length - 1
            Dim lblLabel As New Label
            lblLabel.Size = New System.Drawing.Size(sWidth, sHeight)
            lblLabel.Location = New System.Drawing.Point(x1, y1)
            lblLabel.Text = str(i)
            Me.Controls.Add(lblLabel)
            x1 += sWidth
        Next


        y1 += sHeight
        x1 = 60

        ' Row i2 has one cell fewer than the row below, and this order fills every input before
        ' make_table needs it.
        For i2 As Integer = 0 To str.Length - 1
            For j As Integer = 0 To str.Length - i2 - 1
                Dim textbx As New TextBox
                textbx.Size = New System.Drawing.Size(sWidth, sHeight)
                textbx.Location = New System.Drawing.Point(x1, y1)
                make_table(j, i2)
                textbx.Text = fin(j, i2)
                textbx.BackColor = Color.White
                textbx.Enabled = False
                Me.Controls.Add(textbx)
                x1 += sWidth

            Next

            x1 = 60
            y1 += 20
            count += 40

        Next

        ' The top cell covers the whole string and may hold several variables, or none.
        If InStr(fin(0, strLength - 1), PARTII.start_variable) = 0 Then
            ' InStr also returns 0 when the top cell is Nothing, so a string with no derivation
            ' shows wrong.
            wrong.Visible = True
        Else
            right.Visible = True
        End If

        x1 = count
        x1 += 40
        y1 += 80

        If x1 > 1000 Then
            x1 = 1000
        End If

        If y1 > 600 Then
            y1 = 600
        End If

        AutoScroll = True

    End Sub
End Class

''' <summary>
''' Collects the string for the CYK check: the box lowercases text as it is typed, submit removes
''' characters not found in PARTII.alphabet_list, and a non-empty result opens a new CYKTable
''' dialog.
''' </summary>
Public Class PHASE2STRINGINSERTION


    Private Sub usrPrompt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        stringhere.Text = ""
        CYKTable.Dispose()
        CenterToScreen()
    End Sub

    Private Sub submit_Click(sender As Object, e As EventArgs) Handles submit.Click

        Dim insertedString() As Char = stringhere.Text

        If stringhere.Text.Length = 0 Then
            MsgBox("Please Enter String", MsgBoxStyle.OkOnly, "Empty")
            Return
        End If

        Dim tempArrSize As Integer = PARTII.alphabet_list.Length - 1
        Dim tempArr(tempArrSize) As Char
        Dim tempString As String = ""

        'Assign checker
        For i As Integer = 0 To tempArrSize
            tempArr(i) = PARTII.alphabet_list(i)
        Next

        For i As Integer = 0 To stringhere.TextLength - 1

            For j As Integer = 0 To tempArrSize

                ' The comparison is exact, so only listed characters are kept, in their original
                ' order.
                If insertedString(i) = tempArr(j) Then

                    tempString &= insertedString(i)
                End If

            Next
        Next

        ' Replaces the string without improper letters
        stringhere.Text = tempString

        If insertedString.Length <> tempString.Length Then
            MsgBox("Non-exist alphabet is removed", MsgBoxStyle.OkOnly, "Correction")
        End If


        'For empty string
        If stringhere.TextLength = 0 Then
            MsgBox("Please enter string.", MsgBoxStyle.OkOnly, "String expected")
            stringhere.Focus()
        Else
            ' CYKTable reads this box in its field initializers, so disposing the default instance
            ' makes ShowDialog build a new one sized to the filtered text.
            CYKTable.Dispose()
            CYKTable.ShowDialog()
        End If


    End Sub

    Private Sub stringhere_TextChanged(sender As Object, e As EventArgs) Handles stringhere.TextChanged

        stringhere.Text = stringhere.Text.ToLower
        ' Assigning Text moves the caret, so it is put back at the end.
        stringhere.Select(stringhere.TextLength, 0)


    End Sub

End Class

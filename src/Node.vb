''' <summary>
''' One node of the grammar list that PARTII builds. A row's own node holds the variable in info,
''' pnext leads to the next row and child to the first alternative; an alternative's node holds its
''' body in info and child leads to the next alternative.
''' </summary>
Public Class Node
    Public info As String
    Public child As Node
    Public pnext As Node
End Class

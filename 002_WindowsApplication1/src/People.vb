''' <summary>
''' One student: the item that studentForm stores in its Hashtable and shows on View.
''' </summary>
Public Class People

    Public ReadOnly Property FirstName As String
    Public ReadOnly Property LastName As String
    Public ReadOnly Property IDNumber As Integer

    Public Sub New(ByVal firstName As String, ByVal lastName As String, ByVal idNumber As Integer)
        Me.FirstName = firstName
        Me.LastName = lastName
        Me.IDNumber = idNumber
    End Sub

End Class

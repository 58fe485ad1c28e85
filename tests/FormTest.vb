''' <summary>
''' Opens a new form of type T for each test, shown as the program shows it, so that its Load runs.
''' </summary>
Public MustInherit Class FormTest(Of T As {Form, New})
    Implements IDisposable

    Protected ReadOnly form As New T

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' The form's private field of that name: the collection that its buttons fill and empty.
    ''' </summary>
    Protected Function PrivateField(ByVal name As String) As Object
        Return GetType(T).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function
End Class

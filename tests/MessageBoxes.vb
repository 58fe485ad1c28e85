''' <summary>
''' Message boxes are modal: this closes the one that a click opens and hands back what it showed.
''' </summary>
Public Module MessageBoxes

    ''' <summary>
    ''' Clicks the button and returns {caption, text} of the message box that the click shows, or
    ''' Nothing when it shows none. The text is read from Mono's message box form.
    ''' </summary>
    Public Function ClickAndRead(ByVal button As Button) As String()
        Dim shown As String() = Nothing
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "MessageBoxForm" Then
                        Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        shown = {open.Text, CStr(text.GetValue(open))}
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        Try
            button.PerformClick()
        Finally
            closer.Dispose()
        End Try
        Return shown
    End Function
End Module

Imports System.Collections
Public Class Ch10CollectionPlay

    'Declaring collection instances
    Dim myQueue As New Queue
    Dim myStack As New Stack
    Dim myHashTable As New Hashtable
    Dim mySortedList As New SortedList

    'Adding a name to the appropriate collection
    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        'Display message if collection type is not selected
        If choiceListBox.SelectedIndex = -1 Then
            MessageBox.Show("You must select a collection type.", "Missing Selection Type", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        'If name is not entered warn the user
        If nameTextBox.Text = "" Then
            MessageBox.Show("You must specify a name to remove a name.", "No Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            nameTextBox.Focus()
            Return
        End If

        'Declare and assign values to variables
        Dim key As String
        Dim name As String = nameTextBox.Text
        ' These Case strings must match the designer's list items exactly. Unmatched text falls
        ' through Select Case with no action.
        Dim selection As String = choiceListBox.SelectedItem.ToString()

        Select Case selection
            Case "Queue"
                myQueue.Enqueue(name)
                ' Clearing the selection forces a fresh choice before the next Add or Remove.
                choiceListBox.SelectedIndex = -1
            Case "Stack"
                myStack.Push(name)
                choiceListBox.SelectedIndex = -1
            Case "Hash Table"
                ' The key is the name's hash code as text, so removal must rebuild it from exactly
                ' the same typed name. A name already held is refused, as Add rejects a duplicate key.
                key = name.GetHashCode.ToString()
                If myHashTable.ContainsKey(key) Then
                    MessageBox.Show("The name is already in the list.", "Duplicate Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                myHashTable.Add(key, name)
                choiceListBox.SelectedIndex = -1
            Case "Sorted List"
                ' Only the first three characters form the key. "Robert" and "Roberta" both give
                ' "Rob", so the second is refused. A name shorter than three
                ' characters is used whole.
                key = Strings.Left(name, 3)
                If mySortedList.ContainsKey(key) Then
                    MessageBox.Show("A name beginning with " & key & " is already in the list.", "Duplicate Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                mySortedList.Add(key, name)
                choiceListBox.SelectedIndex = -1
        End Select
    End Sub

    'Removing a name from the appropriate collection
    Private Sub removeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeButton.Click
        'Display message if collection type is not selected
        If choiceListBox.SelectedIndex = -1 Then
            MessageBox.Show("You must select a collection type.", "Missing Selection Type", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        'Declare and assign values to variables
        Dim key, name, selection As String

        name = nameTextBox.Text
        selection = choiceListBox.SelectedItem.ToString()

        Select Case selection
            Case "Queue"
                ' Dequeue and Pop throw InvalidOperationException on an empty collection, hence
                ' the Count check first.
                If myQueue.Count <> 0 Then
                    ' The queue returns its oldest name and the stack its newest. The typed name
                    ' is ignored for both.
                    name = CStr(myQueue.Dequeue())
                    MessageBox.Show("The name is:  " & name)
                    choiceListBox.SelectedIndex = -1
                Else
                    MessageBox.Show("The Queue is empty--cannot remove from empty queue.", "Empty Queue", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
            Case "Stack"
                If myStack.Count <> 0 Then
                    name = CStr(myStack.Pop)
                    MessageBox.Show("The name is:  " & name)
                    choiceListBox.SelectedIndex = -1
                Else
                    MessageBox.Show("The Stack is empty--cannot remove from empty stack.", "Empty Stack", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
            Case "Hash Table"
                If myHashTable.Count <> 0 Then
                    key = name.GetHashCode.ToString()
                    name = CStr(myHashTable.Item(key))
                    ' A missing key makes Item return Nothing, and CStr(Nothing) compares equal to
                    ' "" in Visual Basic, so this branch catches names not found.
                    If name <> "" Then
                        MessageBox.Show("The name is:  " & name)
                        myHashTable.Remove(key)
                        choiceListBox.SelectedIndex = -1
                    Else
                        MessageBox.Show("The name is not in the list.")
                    End If
                Else
                    MessageBox.Show("The Hash Table is empty--cannot remove from empty stack.", "Empty Stack", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Case "Sorted List"
                If mySortedList.Count <> 0 Then
                    key = Strings.Left(name, 3)
                    ' This uses the same three-character key as Add, so typing "Robin" finds and
                    ' removes a stored "Robert".
                    name = CStr(mySortedList.Item(key))
                    If name <> "" Then
                        MessageBox.Show("The name is:  " & name)
                        mySortedList.Remove(key)
                        choiceListBox.SelectedIndex = -1
                    Else
                        MessageBox.Show("The name is not in the list.")
                    End If
                Else
                    MessageBox.Show("The Sorted List is empty--cannot remove from empty stack.", "Empty Stack", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
        End Select
    End Sub

    Private Sub Ch10CollectionPlay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class

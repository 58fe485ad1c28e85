''' <summary>
''' Drives Ch10CollectionPlay as a user would: picks a collection, types a name, clicks a button.
''' </summary>
Public Class CollectionPlayTests
    Inherits FormTest(Of Ch10CollectionPlay)

    ''' <summary>
    ''' Sets the list selection before the name, then clicks. The result is {caption, text} of the
    ''' message box the click opened, or Nothing when none opened, so index 0 is the caption and
    ''' index 1 is the message.
    ''' </summary>
    Private Function Click(ByVal button As String, ByVal collection As String, ByVal name As String) As String()
        CType(form.Controls("choiceListBox"), ListBox).SelectedItem = collection
        form.Controls("nameTextBox").Text = name
        Return ClickAndRead(CType(form.Controls(button), Button))
    End Function

    <Fact>
    Public Sub AddPutsTheNameInTheChosenCollectionAndClearsTheChoice()
        ' Each pass selects a collection again, so it does not matter that the previous add
        ' cleared the selection.
        For Each collection As String In {"Queue", "Stack", "Hash Table", "Sorted List"}
            Assert.Null(Click("addButton", collection, "Alice"))
            Assert.Equal(-1, CType(form.Controls("choiceListBox"), ListBox).SelectedIndex)
        Next
        Assert.Equal("Alice", PrivateField("myQueue").Peek())
        Assert.Equal("Alice", PrivateField("myStack").Peek())
        ' The hash table is keyed by the name's hash code turned into a string, not by the name
        ' itself.
        Assert.Equal("Alice", PrivateField("myHashTable")("Alice".GetHashCode.ToString()))
        ' The sorted list is keyed by the name's first three letters, so "Alice" is held under
        ' "Ali".
        Assert.Equal("Alice", PrivateField("mySortedList")("Ali"))
    End Sub

    <Fact>
    Public Sub AddWarnsWithoutACollectionOrANameOrWhenTheKeyIsHeld()
        Assert.Equal("Missing Selection Type", Click("addButton", Nothing, "Alice")(0))
        Assert.Equal("No Name", Click("addButton", "Queue", "")(0))
        ' A refused add leaves the collection empty.
        Assert.Equal(0, PrivateField("myQueue").Count)
        Click("addButton", "Hash Table", "Ann")
        Assert.Equal("Duplicate Name", Click("addButton", "Hash Table", "Ann")(0))
        Click("addButton", "Sorted List", "Robert")
        ' "Roberta" shares the key "Rob" with "Robert", so the second add is refused and the first
        ' name stays.
        Assert.Equal("A name beginning with Rob is already in the list.", Click("addButton", "Sorted List", "Roberta")(1))
        Assert.Equal("Robert", PrivateField("mySortedList")("Rob"))
    End Sub

    <Fact>
    Public Sub RemoveGivesBackTheNameEachCollectionHolds()
        For Each collection As String In {"Queue", "Stack", "Hash Table"}
            Click("addButton", collection, "Ann")
            Click("addButton", collection, "Bob")
        Next
        Click("addButton", "Sorted List", "Robert")
        ' The queue gives back its first name, Ann, and the stack gives back its last, Bob. The
        ' hash table removes by the typed name.
        Assert.Equal("The name is:  Ann", Click("removeButton", "Queue", "")(1))
        Assert.Equal("The name is:  Bob", Click("removeButton", "Stack", "")(1))
        Assert.Equal("The name is:  Bob", Click("removeButton", "Hash Table", "Bob")(1))
        ' "Robin" reduces to the key "Rob", so it removes "Robert".
        Assert.Equal("The name is:  Robert", Click("removeButton", "Sorted List", "Robin")(1))
        ' Ann is still in the hash table after Bob's removal.
        Assert.Equal(1, PrivateField("myHashTable").Count)
        Assert.Equal(0, PrivateField("mySortedList").Count)
    End Sub

    <Fact>
    Public Sub RemoveWarnsWhenNothingIsChosenEmptyOrNotHeld()
        Assert.Equal("Missing Selection Type", Click("removeButton", Nothing, "Ann")(0))
        Assert.Equal("Empty Queue", Click("removeButton", "Queue", "")(0))
        ' From here the check reads index 1, the message text, because the captions are not
        ' checked.
        Assert.Equal("The Stack is empty--cannot remove from empty stack.", Click("removeButton", "Stack", "")(1))
        Assert.Equal("The Hash Table is empty--cannot remove from empty stack.", Click("removeButton", "Hash Table", "Ann")(1))
        Assert.Equal("The Sorted List is empty--cannot remove from empty stack.", Click("removeButton", "Sorted List", "Ann")(1))
        Click("addButton", "Hash Table", "Ann")
        Click("addButton", "Sorted List", "Ann")
        Assert.Equal("The name is not in the list.", Click("removeButton", "Hash Table", "Zed")(1))
        Assert.Equal("The name is not in the list.", Click("removeButton", "Sorted List", "Zed")(1))
    End Sub
End Class

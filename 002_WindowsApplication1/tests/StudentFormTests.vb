''' <summary>
''' Drives studentForm as a user would: types a student's ID and names, clicks Add or View.
''' </summary>
Public Class StudentFormTests
    Inherits FormTest(Of studentForm)

    ''' <summary>
    ''' Tests both type into the ID box and pick from its items, so it is reached through this one
    ''' property.
    ''' </summary>
    Private ReadOnly Property IDs As ComboBox
        Get
            Return CType(form.Controls("IDComboBox"), ComboBox)
        End Get
    End Property

    Private Function Add(ByVal id As String, ByVal first As String, ByVal last As String) As String()
        ' Typing sets only the box's text. The Add click itself puts the ID into the item list.
        IDs.Text = id
        form.Controls("firstNameTextBox").Text = first
        form.Controls("lastNameTextBox").Text = last
        Return ClickAndRead(CType(form.Controls("addButton"), Button))
    End Function

    Private Function View() As String()
        Return ClickAndRead(CType(form.Controls("viewButton"), Button))
    End Function

    <Fact>
    Public Sub AddStoresTheStudentUnderItsIDAndClearsTheFields()
        Assert.Null(Add("7", "Ann", "Lee"))
        Dim table As Hashtable = PrivateField("studentStructure")
        ' Students are keyed by the ID text's hash code as a string, and the ID is kept as an
        ' Integer.
        Dim stored As People = table("7".GetHashCode.ToString())
        Assert.Equal({"Ann", "Lee", "7"}, {stored.FirstName, stored.LastName, stored.IDNumber.ToString()})
        Assert.Equal({"7"}, IDs.Items.Cast(Of String)())
        Assert.Equal({"", "", ""}, {IDs.Text, form.Controls("firstNameTextBox").Text, form.Controls("lastNameTextBox").Text})
    End Sub

    <Fact>
    Public Sub AddWarnsWhenTheIDIsNotANumberOrWasAlreadyAdded()
        Assert.Equal("Invalid ID", Add("seven", "Ann", "Lee")(0))
        Add("7", "Ann", "Lee")
        ' A second student under ID 7 is refused. The first student stays, and the ID is not
        ' listed twice.
        Assert.Equal("Duplicate ID", Add("7", "Bob", "Kay")(0))
        Assert.Equal("Ann", CType(PrivateField("studentStructure")("7".GetHashCode.ToString()), People).FirstName)
        Assert.Equal({"7"}, IDs.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ViewShowsTheStudentOfTheChosenID()
        Assert.Equal("View", form.Controls("viewButton").Text)
        Add("7", "Ann", "Lee")
        Add("9", "Bob", "Kay")
        IDs.SelectedItem = "7"
        ' View shows first name, last name and ID, separated by spaces, as the message text.
        Assert.Equal("Ann Lee 7", View()(1))
        IDs.SelectedItem = "9"
        Assert.Equal("Bob Kay 9", View()(1))
    End Sub

    <Fact>
    Public Sub ViewWarnsWhenTheTableIsEmptyOrTheIDNotAdded()
        ' With nothing added, View reports an empty table whatever ID is typed.
        IDs.Text = "7"
        Assert.Equal("Table is empty!", View()(1))
        Add("7", "Ann", "Lee")
        ' ID 8 was never added, although the table now holds 7.
        IDs.Text = "8"
        Assert.Equal("Student not found!", View()(1))
    End Sub
End Class

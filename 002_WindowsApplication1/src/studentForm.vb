''' <summary>
''' studentStructure exists only after Load runs; both button handlers depend on it.
''' </summary>
Public Class studentForm

    '
    ' Declaration of the ancestor
    ' of the data structure as
    ' an Hashtable.
    '
    Private studentStructure As Hashtable

    ''' <summary>
    ''' An ID text that is empty or not a whole number is refused, and so is one already added,
    ''' because Hashtable.Add rejects the same key twice.
    ''' </summary>
    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click

        '
        ' Two objects are declared. 
        ' 1) The People class object represents
        '    one element of the Hashtable.
        ' 2) The String object will be used as 
        '    the key to Add the People object
        '    to the Hashtable.
        '
        Dim idNumber As Integer
        If Not Integer.TryParse(IDComboBox.Text, idNumber) Then
            MessageBox.Show("The student ID must be a whole number.", "Invalid ID")
            IDComboBox.Focus()
            Return
        End If
        Dim newStudent As New People(firstNameTextBox.Text, lastNameTextBox.Text, idNumber)
        ' The key is the hash code of the ID text as a string, not the ID number itself.
        Dim keyItem As String

        '
        ' A Hashtable have elements stored as
        ' key/item pairs. You still use the
        ' GetHashCode method to create a unique
        ' key but deviate from using the Count
        ' property. The Count property is not
        ' a reliable source of key names when
        ' using a Hashtable. 
        '
        ' A Hashtable element is accessed by
        ' the key value that was used to 
        ' Add the element to the Hashtable. You must
        ' always use the key associated with the
        ' item you added to access that element.
        '
        ' An item is added to a Hashtable using the
        ' Add method. The Add method needs two arguments.
        ' The arguments are the key name associated
        ' with the item and the item's value. The item's
        ' value will be the value of the student portion
        ' of the Hashtable.
        '
        ' In this example, the student object, newStudent,
        ' is the value portion of the Hashtable
        ' element. The keyItem, a String hash code from which
        ' a value is returned to use as the key to the    
        ' element is the key (naming) portion to that 
        ' element. To create the name, GetHashCode
        ' is applied to the text of the IDComboBox.
        ' Then, since string name is required for the
        ' Hashtable element, i.e. String keyItem, a
        ' String is returned using the ToString method
        ' is used to create the string name.
        '
        keyItem = IDComboBox.Text.GetHashCode.ToString()

        '
        ' Now, the Add method to add the key/item
        ' pair of elements into the Hashtable named
        ' studentStructure.
        '
        If studentStructure.ContainsKey(keyItem) Then
            MessageBox.Show("A student with this ID was already added.", "Duplicate ID")
            IDComboBox.Focus()
            Return
        End If
        studentStructure.Add(keyItem, newStudent)

        '
        ' The Add method is used to add the value
        ' of IDComboBox to the IDComboBox 
        ' drop down of data.
        '
        IDComboBox.Items.Add(IDComboBox.Text)

        '
        ' Then, the users input can be cleared
        ' from the form and the focus set back
        ' to the IDComboBox.
        '
        firstNameTextBox.Clear()
        lastNameTextBox.Clear()
        ' The ID is cleared only after it was added to the drop-down list, so the stored item
        ' keeps the entered text.
        IDComboBox.Text = ""
        IDComboBox.Focus()
    End Sub

    '
    ' The form's Load event is
    ' used to instantiate Hashtable
    ' data structure as an instance
    ' of the Hashtable.
    '
    Private Sub studentForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '
        ' Instantiates the Hashtable to an Hashtable
        ' data structure.
        '
        studentStructure = New Hashtable
        ' The designer labels this button Remove; it is relabeled here because its handler only
        ' displays a record.
        viewButton.Text = "View"
    End Sub

    Private Sub viewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewButton.Click

        '
        ' First, test if the Hashtable
        ' (studentStructure), has any data
        ' An Hashtable item can contain
        ' a single value (datatype) or
        ' an object.
        '
        If studentStructure.Count <> 0 Then
            '
            ' If data is found in the Hashtable
            ' a keyItem is created using the
            ' GetHashCode.ToString() method.
            '
            Dim keyItem As String

            ' This key must be built exactly as addButton_Click builds it, from the hash code of
            ' the ID text, or the lookup finds nothing. An unknown key returns Nothing, which
            ' leads to the "Student not found!" branch.
            keyItem = IDComboBox.Text.GetHashCode.ToString()

            '
            ' A variable for the student
            ' is declared.
            '
            Dim newStudent As People

            '
            ' Then, the newStudent is set to the
            ' value of Hashtable item based upon the 
            ' key item by casting newStudent as
            ' the object in location studentStructure
            ' and the location of studentStructure must
            ' match the key that is being used.
            '
            newStudent = CType(studentStructure.Item(keyItem), People)
            '
            ' Now, using the returned object, as the element
            ' of the Hashtable can now be used and tested.
            '
            If newStudent IsNot Nothing Then
                ' The ID shown is the number parsed at Add time, not the typed text.
                MessageBox.Show(newStudent.FirstName & " " & newStudent.LastName & " " & newStudent.IDNumber.ToString())
            Else
                MessageBox.Show("Student not found!", "Empty Structure")
            End If
            ' Deselecting first, then clearing the text, leaves the box empty for the next lookup.
            IDComboBox.SelectedIndex = -1
            IDComboBox.Text = ""

        Else
            '
            ' If the Hashtable does not contain
            ' any data, the message is shown
            '
            MessageBox.Show("Table is empty!", "Empty Structure")
        End If
    End Sub

End Class

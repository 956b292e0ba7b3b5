Imports NUnit.Framework
Imports PhDir

Namespace UnitTesting
Partial Public Class TestForm
    ''' <summary>
    ''' Runs the action and answers each MessageBox it shows, in turn, from a timer, which ticks inside
    ''' the box's modal loop; returns the boxes' texts (Mono's MessageBox form keeps it in msgbox_text).
    ''' </summary>
    Private Shared Function Answering(action As Action, ParamArray answers As DialogResult()) As List(Of String)
        ' Every box the action shows adds one text here, so an empty list means no box was shown.
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   ' The open MessageBox is the modal form that has no result yet;
                                   ' forms already answered are skipped.
                                   Dim box = Application.OpenForms.Cast(Of System.Windows.Forms.Form).FirstOrDefault(
                                       Function(open) open.Modal AndAlso open.DialogResult = DialogResult.None)
                                   If box Is Nothing Then Return
                                   texts.Add(CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or
                                                                       Reflection.BindingFlags.Instance).GetValue(box)))
                                   ' The nth box gets the nth answer; any box beyond the given
                                   ' answers is cancelled so the action cannot hang. Setting
                                   ' DialogResult closes the box.
                                   box.DialogResult = If(texts.Count <= answers.Length, answers(texts.Count - 1), DialogResult.Cancel)
                               End Sub
        action()
        ' The timer is disposed once the action returns, so it cannot answer boxes from later
        ' calls.
        timer.Dispose()
        Return texts
    End Function

    ''' <summary>
    ''' Reads the user's numbers from the repository, not from the grid, so the checks see what was
    ''' saved.
    ''' </summary>
    Private Shared Function Numbers(userId As Integer) As IEnumerable(Of String)
        Return Main.Instance.PhoneRepository.SelectAll.Where(Function(phone) phone.User.UserId = userId).Select(Function(phone) phone.PhoneNumber)
    End Function

    Private Sub SelectRow(phoneNumber As String)
        ' Column 4 holds the phone number. First throws if no row shows it.
        Dim row = form.Search.PhoneTable.Rows.Cast(Of DataGridViewRow).First(Function(entry) CStr(entry.Cells(4).Value) = phoneNumber)
        ' Selection is cleared first so that only this row is selected, since the edit and delete
        ' buttons act on the selected row.
        form.Search.PhoneTable.ClearSelection()
        row.Selected = True
    End Sub

    <Test()>
    Public Sub AddNewUserSavesTheUserWithTheNumberAndFlagsMissingValues()
        Dim screen = form.InsertUser
        form.HomeControl.NewUserButton.PerformClick()
        ' The combo box must list the department names in the order the repository returns them.
        CollectionAssert.AreEqual(Main.Instance.DepartmentRepository.SelectAll.Select(Function(department) department.DepartmentName), screen.DepartmentComboBox.Items)

        screen.NameTextBox.Text = "Appa"
        screen.DepartmentComboBox.SelectedItem = "Earth"
        screen.PhoneMaskedBox.Text = "04 9333 0001"
        Assert.AreEqual({"Operation Success"}, Answering(AddressOf screen.SaveButton.PerformClick, DialogResult.OK))
        Dim saved = Main.Instance.PhoneRepository.SearchPlain("04 9333 0001").Single.User
        Assert.AreEqual({"Appa", "Earth"}, {saved.UserName, saved.Department.DepartmentName})

        screen.ResetButton.PerformClick()
        ' Reset clears the name, returns the department to "Air" and empties the mask.
        Assert.AreEqual({"", "Air"}, {screen.NameTextBox.Text, screen.DepartmentComboBox.SelectedItem})
        Assert.IsFalse(screen.PhoneMaskedBox.MaskCompleted)
        screen.PhoneMaskedBox.Text = "04 9333 0009"
        Dim all = Main.Instance.PhoneRepository.SelectAll.Count
        ' No box is shown here, because the missing name stops the save at validation.
        Assert.IsEmpty(Answering(AddressOf screen.SaveButton.PerformClick))
        Assert.AreEqual("Name is required", screen.NameTextBoxErrorProvider.GetError(screen.NameTextBox))
        screen.NameTextBox.Text = "Momo"
        ' "04 93" leaves the mask incomplete. Once a name is given, its error clears while the
        ' phone error is set.
        screen.PhoneMaskedBox.Text = "04 93"
        Assert.IsEmpty(Answering(AddressOf screen.SaveButton.PerformClick))
        Assert.AreEqual({"", "Invalid Phone Number"}, {screen.NameTextBoxErrorProvider.GetError(screen.NameTextBox), screen.PhoneErrorProvider.GetError(screen.PhoneMaskedBox)})
        ' The row count is unchanged, so neither invalid attempt saved anything.
        Assert.AreEqual(all, Main.Instance.PhoneRepository.SelectAll.Count)
    End Sub

    <Test()>
    Public Sub InsertPhoneSavesForAnExistingUserOnly()
        Dim screen = form.InsertPhone
        form.HomeControl.InsertPhoneButton.PerformClick()
        ' Each tuple holds a user id, a number and the expected message: user 1 succeeds, user 0
        ' fails because no such user exists, and the incomplete number fails.
        For Each entry In {({"1", "04 9333 0002"}, "Operation Succeed"), ({"0", "04 9333 0003"}, "Operation Failed"), ({"1", "04 93"}, "Operation Failed")}
            screen.UserIdTextBox.Text = entry.Item1(0)
            screen.PhoneMaskedBox.Text = entry.Item1(1)
            Assert.AreEqual({entry.Item2}, Answering(AddressOf screen.SaveButton.PerformClick, DialogResult.OK))
        Next
        Assert.AreEqual(1, Main.Instance.PhoneRepository.SearchPlain("04 9333 0002").Single.User.UserId)
        Assert.IsEmpty(Main.Instance.PhoneRepository.SearchPlain("04 9333 0003"))

        screen.ResetButton.PerformClick()
        Assert.AreEqual("", screen.UserIdTextBox.Text)
        Assert.IsFalse(screen.PhoneMaskedBox.MaskCompleted)
    End Sub

    <Test()>
    Public Sub SearchListsAllThenByNameDepartmentAndNumber()
        Dim screen = form.Search
        form.HomeControl.SearchButton.PerformClick()
        Dim all = Main.Instance.PhoneRepository.SelectAll.Count
        Assert.AreEqual(all + 1, screen.PhoneTable.Rows.Count)

        ' Each tuple holds a combo index, the search text, the grid column to check and a value
        ' that must appear. For example, index 2 with "eaRTH" searches departments without regard
        ' to case and must list "Earth" in column 3.
        For Each search In {(1, "uk", 1, "Zuko"), (2, "eaRTH", 3, "Earth"), (3, "03 9111 1115", 4, "03 9111 1115")}
            screen.SearchByComboBox.SelectedIndex = search.Item1
            screen.SearchTextBox.Text = search.Item2
            screen.SearchButton.PerformClick()
            Dim cells = screen.PhoneTable.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Select(Function(row) CStr(row.Cells(search.Item3).Value))
            CollectionAssert.Contains(cells, search.Item4)
            ' Every listed row must contain the text, ignoring case.
            Assert.IsTrue(cells.All(Function(cell) cell.IndexOf(search.Item2, StringComparison.OrdinalIgnoreCase) >= 0))
        Next
        ' After the number search, the grid holds one match plus the placeholder row.
        Assert.AreEqual(2, screen.PhoneTable.Rows.Count)
        screen.SearchTextBox.Text = "09"
        screen.SearchButton.PerformClick()
        ' With no row selected, none of the four buttons shows a box, and the search screen stays
        ' open.
        screen.PhoneTable.ClearSelection()
        For Each button In {screen.EditNameButton, screen.EditPhoneButton, screen.DeleteUserButton, screen.DeletePhoneButton}
            Assert.IsEmpty(Answering(AddressOf button.PerformClick))
        Next
        Assert.IsTrue(screen.Visible)

        ' Index 0 lists every entry even though "09" is still in the text box.
        screen.SearchByComboBox.SelectedIndex = 0
        screen.SearchButton.PerformClick()
        Assert.AreEqual(all + 1, screen.PhoneTable.Rows.Count)
    End Sub

    <Test()>
    Public Sub SearchRowOpensEditNameAndEditPhoneWithItsValuesLocked()
        form.HomeControl.SearchButton.PerformClick()
        SelectRow("03 9111 1113")
        form.Search.EditNameButton.PerformClick()
        Dim editName = form.EditName
        Assert.IsTrue(editName.Visible And Not form.Search.Visible)
        ' Editing from a row fills in user id 3 and disables the id box, so only the name can
        ' change.
        Assert.AreEqual({"3", "False"}, {editName.UserIdTextBox.Text, editName.UserIdTextBox.Enabled.ToString})
        editName.NameTextBox.Text = "Hakoda"
        Assert.AreEqual({"Operation Succeed"}, Answering(AddressOf editName.SaveButton.PerformClick, DialogResult.OK))
        Assert.AreEqual(3, Main.Instance.PhoneRepository.SearchByName("Hakoda").Single.User.UserId)
        ' Reset keeps the locked id 3 and clears only the name.
        editName.ResetButton.PerformClick()
        Assert.AreEqual({"3", ""}, {editName.UserIdTextBox.Text, editName.NameTextBox.Text})

        form.BackButton.PerformClick()
        form.HomeControl.SearchButton.PerformClick()
        SelectRow("03 9111 1114")
        form.Search.EditPhoneButton.PerformClick()
        Dim editPhone = form.EditPhone
        ' The user id and the old number both come from the selected row, and both are locked.
        Assert.AreEqual({"4", "03 9111 1114"}, {editPhone.UserIdTextBox.Text, editPhone.OldPhoneTextBox.Text})
        Assert.IsFalse(editPhone.UserIdTextBox.Enabled Or editPhone.OldPhoneTextBox.Enabled)
        editPhone.NewPhoneMaskedBox.Text = "04 9444 0004"
        Assert.AreEqual({"Operation Succeed"}, Answering(AddressOf editPhone.SaveButton.PerformClick, DialogResult.OK))
        ' User 4 owns two numbers, and only the selected one is replaced.
        CollectionAssert.AreEquivalent({"04 9444 0004", "04 9222 0004"}, Numbers(4))
    End Sub

    <Test()>
    Public Sub SearchRowDeletesTheUserOrTheNumberOnlyOnYes()
        Dim screen = form.Search
        form.HomeControl.SearchButton.PerformClick()
        SelectRow("03 9111 1117")
        ' Answering No to the confirmation leaves Azula's number in place.
        Assert.AreEqual({"Are you sure you want to delete ""Azula""?"}, Answering(AddressOf screen.DeleteUserButton.PerformClick, DialogResult.No))
        Assert.AreEqual({"03 9111 1117"}, Numbers(7))

        ' Yes to the confirmation, then OK to the result: two boxes in all.
        Assert.AreEqual(2, Answering(AddressOf screen.DeleteUserButton.PerformClick, DialogResult.Yes, DialogResult.OK).Count)
        Assert.IsEmpty(Numbers(7))
        ' The grid is refreshed, so no row shows Azula in column 1 any more.
        Assert.IsFalse(screen.PhoneTable.Rows.Cast(Of DataGridViewRow).Any(Function(row) CStr(row.Cells(1).Value) = "Azula"))

        ' User 6 owns two numbers, and deleting this one leaves only 03 9111 1116.
        SelectRow("04 9222 0006")
        Assert.AreEqual({"Are you sure you want to delete ""04 9222 0006""?", "Operation Succeed"},
                        Answering(AddressOf screen.DeletePhoneButton.PerformClick, DialogResult.Yes, DialogResult.OK))
        Assert.AreEqual({"03 9111 1116"}, Numbers(6))
        Assert.IsFalse(screen.PhoneTable.Rows.Cast(Of DataGridViewRow).Any(Function(row) CStr(row.Cells(4).Value) = "04 9222 0006"))
    End Sub

    <Test()>
    Public Sub EditTilesSaveTypedValuesAndResetClearsThem()
        Dim editName = form.EditName
        form.HomeControl.EditNameButton.PerformClick()
        ' Opened from the home tile, the id box can be edited, so any existing id can be typed.
        editName.UserIdTextBox.Text = "9"
        editName.NameTextBox.Text = "Meelo"
        Assert.AreEqual({"Operation Succeed"}, Answering(AddressOf editName.SaveButton.PerformClick, DialogResult.OK))
        Assert.AreEqual(9, Main.Instance.PhoneRepository.SearchByName("Meelo").Single.User.UserId)
        editName.ResetButton.PerformClick()
        Assert.AreEqual({"", ""}, {editName.UserIdTextBox.Text, editName.NameTextBox.Text})
        ' Saving with both fields empty shows "Operation Failed".
        Assert.AreEqual({"Operation Failed"}, Answering(AddressOf editName.SaveButton.PerformClick, DialogResult.OK))

        form.BackButton.PerformClick()
        Dim editPhone = form.EditPhone
        form.HomeControl.EditPhoneButton.PerformClick()
        editPhone.UserIdTextBox.Text = "10"
        editPhone.OldPhoneTextBox.Text = "04 9222 0010"
        editPhone.NewPhoneMaskedBox.Text = "04 9444 0010"
        Assert.AreEqual({"Operation Succeed"}, Answering(AddressOf editPhone.SaveButton.PerformClick, DialogResult.OK))
        ' Only the old number typed in is replaced, and user 10's other number stays.
        CollectionAssert.AreEquivalent({"03 9111 1120", "04 9444 0010"}, Numbers(10))
        editPhone.ResetButton.PerformClick()
        Assert.AreEqual({"", ""}, {editPhone.UserIdTextBox.Text, editPhone.OldPhoneTextBox.Text})
        Assert.IsFalse(editPhone.NewPhoneMaskedBox.MaskCompleted)
    End Sub
End Class
End Namespace

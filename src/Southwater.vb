''' <summary>
''' Maintains supplier records through a form: on load it fills the state and country combo boxes
''' and the supplier list box from DataAccess, and picking a list entry pulls that supplier's fields
''' into the controls. The supplier ID label holds the form's mode, empty for a new record and
''' filled once a supplier is loaded, and the save, update and delete handlers check it before
''' calling DataAccess. State and country are sent and read back as combo box positions, so their
''' stored values depend on the item order PopulateComboBox returns. Each successful write reloads
''' the list box.
''' </summary>
Public Class Southwater


    Private Sub butAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddNew.Click
        clear()

    End Sub

    Private Sub Southwater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Combo boxes are filled before suppliers so that clear and indexMove find items to
        ' select.
        LoadComboBoxes()
        LoadSuppliers()

    End Sub
    ''' <summary>
    ''' Returns the form to new-record mode; emptying the ID label is what lets Save New proceed and
    ''' makes Update and Delete refuse.
    ''' </summary>
    Private Sub clear()
        lblSupplierIdOut.Text = ""
        ' Index 0 is the first item loaded by LoadComboBoxes; setting it throws if either box is
        ' empty.
        cbxState.SelectedIndex = 0
        cbxCountry.SelectedIndex = 0
        tbxCompanyName.Clear()
        tbxAddress.Clear()
        tbxCity.Clear()
        tbxPostal.Clear()
        tbxPhone.Clear()
    End Sub
    Private Sub LoadComboBoxes()
        Dim DataAccess As New DataAccess

        Dim Countries As ArrayList
        Dim States As ArrayList
        States = DataAccess.PopulateComboBox("StateName", "States")
        Countries = DataAccess.PopulateComboBox("CountryName", "Countries")
        Dim element As String
        Dim i As Integer
        cbxState.Items.Clear()
        cbxCountry.Items.Clear()
        For i = 0 To States.Count - 1
            element = States(i)
            cbxState.Items.Add(element)
        Next
        For i = 0 To Countries.Count - 1
            element = Countries(i)
            cbxCountry.Items.Add(element)
        Next
        ' Needs at least one state and one country row, otherwise setting index 0 throws.
        cbxState.SelectedIndex = 0
        cbxCountry.SelectedIndex = 0

    End Sub

    Private Sub cbxState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxState.SelectedIndexChanged
    End Sub

    Private Sub butSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveNew.Click
        ' A filled ID label means an existing supplier is shown, so saving it as new is refused;
        ' Add New clears the label first.
        If lblSupplierIdOut.Text.Length > 0 Then
            MessageBox.Show("You cannot ovewrite an existing record!", "Save New", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If tbxCompanyName.Text.Length < 1 Then
            MessageBox.Show("Please Eneter A Company Name!", "Save New", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If tbxCity.Text.Length < 1 Then
            MessageBox.Show("Please Eneter A City!", "Save New", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim varabiles(6) As String

        ' The combo position, not the displayed name, is stored; an index such as 3 becomes the
        ' string "3" here and Convert.ToInt32 turns it back.
        varabiles(0) = cbxState.SelectedIndex()
        varabiles(1) = cbxCountry.SelectedIndex()
        varabiles(2) = tbxCompanyName.Text
        varabiles(3) = tbxAddress.Text
        varabiles(4) = tbxCity.Text
        varabiles(5) = tbxPostal.Text
        varabiles(6) = tbxPhone.Text


        Dim DataAccess As New DataAccess
        DataAccess.AddSupplier(Convert.ToInt32(varabiles(0)), Convert.ToInt32(varabiles(1)), varabiles(2), varabiles(3), varabiles(4), varabiles(5), varabiles(6))
        LoadSuppliers()

    End Sub

    Private Sub LoadSuppliers()
        Dim DataAccess As New DataAccess
        Dim SupplierNames As ArrayList
        Dim SupplierIDs As ArrayList
        ' Names and IDs come from two separate reads and are paired by position, so both must
        ' return the same rows in the same order.
        SupplierNames = DataAccess.PopulateComboBox("CompanyName", "Suppliers")
        SupplierIDs = DataAccess.PopulateComboBox("SupplierID", "Suppliers")
        lbxSuppliers.Items.Clear()
        Dim i As Integer
        Dim element1 As String
        Dim element2 As String
        For i = 0 To SupplierNames.Count - 1
            element1 = SupplierNames(i)
            element2 = SupplierIDs(i)
            ' Each entry reads like "12    -   Acme", ID first, which indexMove relies on.
            lbxSuppliers.Items.Add(element2 + "    -   " + element1)
        Next

    End Sub

    Private Sub lbxSuppliers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbxSuppliers.KeyDown

    End Sub

    Private Sub lbxSuppliers_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbxSuppliers.MouseClick

    End Sub

    Private Sub lbxSuppliers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxSuppliers.SelectedIndexChanged
        indexMove()


    End Sub

    Private Sub indexMove()
        Dim DataAccess As New DataAccess
        Dim list As Array
        Dim val As String
        ' SelectedItem is Nothing when no entry is selected, for example after LoadSuppliers
        ' clears the list.
        val = lbxSuppliers.SelectedItem()
        If val Is Nothing OrElse val.Length < 1 Then
            Exit Sub
        End If

        ' The first five characters of the entry are taken as the key; for "12    -   Acme" that
        ' is "12" followed by three spaces. The separator alone is eight characters, so every
        ' entry is long enough.
        list = DataAccess.SelectSuppliers(val.Substring(0, 5))
        ' The returned array is read by position: 0 ID, 1 company, 2 address, 3 city, 4 state
        ' index, 5 postal, 6 country index, 7 phone.
        lblSupplierIdOut.Text = list(0)
        tbxCompanyName.Text = list(1)
        tbxAddress.Text = list(2)
        tbxCity.Text = list(3)
        If list(4) = 0 Then
            cbxState.SelectedIndex = 0
        Else
            cbxState.SelectedIndex = list(4)
            Dim index As Integer
            index = cbxState.SelectedIndex
            cbxState.SelectedIndex = index 'Thsi is here because the selection changed event in the combo box only fires if there the value is different.
            'Next call built into the Combobox fires the sender. 
        End If
        tbxPostal.Text = list(5)
        cbxCountry.SelectedIndex = list(6)
        Dim index2 = cbxCountry.SelectedIndex
        cbxCountry.SelectedIndex = index2 'Thsi is here because the selection changed event in the combo box only fires if there the value is different.
        'Next call built into the Combobox fires the sender. 
        tbxPhone.Text = list(7)

    End Sub

    Private Sub butUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdate.Click

        Dim varabiles(7) As String

        ' The ID label doubles as the record key and is empty unless a supplier was picked from
        ' the list.
        varabiles(0) = lblSupplierIdOut.Text()
        varabiles(1) = cbxState.SelectedIndex()
        varabiles(2) = cbxCountry.SelectedIndex()
        varabiles(3) = tbxCompanyName.Text
        varabiles(4) = tbxAddress.Text
        varabiles(5) = tbxCity.Text
        varabiles(6) = tbxPostal.Text
        varabiles(7) = tbxPhone.Text


        Dim DataAccess As New DataAccess
        If varabiles(0).Length < 1 Then
            MessageBox.Show("Please Select a Record to Update!", "Update Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If tbxCompanyName.Text.Length < 1 Then
            MessageBox.Show("Please Eneter A Company Name!", "Update Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If tbxCity.Text.Length < 1 Then
            MessageBox.Show("Please Eneter A City!", "Update Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        DataAccess.UpdateSupplier(Convert.ToInt32(varabiles(0)), Convert.ToInt32(varabiles(1)), Convert.ToInt32(varabiles(2)), varabiles(3), varabiles(4), varabiles(5), varabiles(6), varabiles(7))
        ' Reloading does not clear the fields, so the updated supplier stays on screen in update
        ' mode.
        LoadSuppliers()

    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click

        Dim varabiles(7) As String

        varabiles(0) = lblSupplierIdOut.Text()
        varabiles(1) = cbxState.SelectedIndex()
        varabiles(2) = cbxCountry.SelectedIndex()
        varabiles(3) = tbxCompanyName.Text
        varabiles(4) = tbxAddress.Text
        varabiles(5) = tbxCity.Text
        varabiles(6) = tbxPostal.Text
        varabiles(7) = tbxPhone.Text

        Dim DataAccess As New DataAccess

        If varabiles(0).Length < 1 Then
            MessageBox.Show("Please Select a Record to Delete!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        DataAccess.DeleteSupplier(Convert.ToInt32(varabiles(0)))
        LoadSuppliers()
        ' clear runs after the reload so the deleted supplier's ID leaves the label and cannot be
        ' updated or deleted again.
        clear()

    End Sub
End Class

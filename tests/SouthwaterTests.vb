Imports Npgsql

''' <summary>
''' Drives the Southwater window against the real database. Every supplier a test adds has a
''' company name that starts with Tag, and only those rows are deleted afterwards.
''' </summary>
Public Class SouthwaterTests
    Implements IDisposable

    ''' <summary>
    ''' Each xUnit test runs on a new instance, so each test gets its own prefix: "Test" followed by
    ''' eight hex digits of a fresh GUID. The prefix holds no LIKE wildcards, so the cleanup in
    ''' Dispose matches only rows whose company name starts with it.
    ''' </summary>
    Private ReadOnly Tag As String = "Test" & Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Holds the caption of every extra form that Press closed, in the order they were closed. An
    ''' empty list means no message appeared.
    ''' </summary>
    Private ReadOnly Captions As New List(Of String)
    Private ReadOnly Window As New Southwater()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window closes before the cleanup, and the DELETE removes only this test's rows:
        ' "Test1a2b3c4d%" matches "Test1a2b3c4d O'Brien" but no other test's rows.
        Window.Close()
        Rows("DELETE FROM Suppliers WHERE CompanyName LIKE @p0", Tag & "%")
    End Sub

    Private Shared Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of Object)
        Dim result As New List(Of Object)
        Using connection As New NpgsqlConnection(Global.BRIRALIN.My.Settings.ConnectionString)
            connection.Open()
            Dim command As New NpgsqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, values(i))
            Next
            Using reader = command.ExecuteReader()
                While reader.Read()
                    result.Add(reader(0))
                End While
            End Using
        End Using
        Return result
    End Function

    Private Function Field(Of T As Control)(ByVal name As String) As T
        ' Controls(name) searches only the window's direct children, so a control nested in a
        ' container would come back as Nothing.
        Return CType(Window.Controls(name), T)
    End Function

    ''' <summary>Presses the button and closes, noting its caption, any message it shows.</summary>
    Private Sub Press(ByVal button As String)
        ' The click can open a modal message that blocks PerformClick. The Forms timer still ticks
        ' inside that message loop, records the caption of each form other than Window, and closes
        ' it, so PerformClick can return.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    ' ToList takes a snapshot of the open forms first, because
                                    ' closing a form removes it from Application.OpenForms while
                                    ' the loop runs.
                                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Window).ToList()
                                        Captions.Add(open.Text)
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Field(Of Button)(button).PerformClick()
        ' Disposing the timer stops it, so it cannot close forms during later steps.
        closer.Dispose()
    End Sub

    Private Sub Fill(ByVal company As String, ByVal city As String)
        ' The fixed address, postal and phone values are the ones the tests later expect to see
        ' stored. The combo boxes and the ID label are left as they are.
        Field(Of TextBox)("tbxCompanyName").Text = company
        Field(Of TextBox)("tbxAddress").Text = "1 Main St"
        Field(Of TextBox)("tbxCity").Text = city
        Field(Of TextBox)("tbxPostal").Text = "90210"
        Field(Of TextBox)("tbxPhone").Text = "555-0100"
    End Sub

    ''' <summary>Stores a supplier through Add New and Save New, with the first State and Country.</summary>
    Private Function SaveNew(ByVal company As String) As Integer
        Press("butAddNew")
        Fill(company, "Springfield")
        Press("butSaveNew")
        ' Single throws unless exactly one row has this company name, so each test saves a given
        ' name only once.
        Return CInt(Rows("SELECT SupplierID FROM Suppliers WHERE CompanyName = @p0", company).Single())
    End Function

    Private Sub Choose(ByVal id As Integer)
        Dim list = Field(Of ListBox)("lbxSuppliers")
        ' List lines begin with the ID and a space, so id 4 matches "4    -   …" but not "42    -
        ' …". Single throws if the line is missing.
        list.SelectedItem = list.Items.Cast(Of String)().Single(Function(line) line.StartsWith(id & " "))
    End Sub

    Private Function Count() As Long
        ' PostgreSQL returns count(*) as bigint, hence CLng.
        Return CLng(Rows("SELECT count(*) FROM Suppliers").Single())
    End Function

    <Fact>
    Public Sub StartFillsTheDropDownsAndListsEverySupplier()
        ' The row is inserted before Show, so the list filled when the window opens must already
        ' include it.
        Rows("INSERT INTO Suppliers (StateID, CountryID, CompanyName, Address, City, Postal, Phone) VALUES (1, 1, @p0, '', 'Town', '', '')", Tag)
        Window.Show()

        Assert.Equal(Rows("SELECT StateName FROM States ORDER BY StateID"), Field(Of ComboBox)("cbxState").Items.Cast(Of Object)())
        Assert.Equal(Rows("SELECT CountryName FROM Countries ORDER BY CountryID"), Field(Of ComboBox)("cbxCountry").Items.Cast(Of Object)())
        Assert.Equal(0, Field(Of ComboBox)("cbxState").SelectedIndex)
        Assert.Equal(0, Field(Of ComboBox)("cbxCountry").SelectedIndex)
        ' Builds the expected list lines in SQL: the ID, four spaces, a dash, three spaces, then
        ' the company name, in key order.
        Assert.Equal(Rows("SELECT SupplierID || '    -   ' || CompanyName FROM Suppliers ORDER BY SupplierID"), Field(Of ListBox)("lbxSuppliers").Items.Cast(Of Object)())
    End Sub

    <Fact>
    Public Sub AddNewEmptiesTheForm()
        Window.Show()
        Choose(SaveNew(Tag))
        ' Moves both drop-downs off index 0, so the asserts below show that Add New puts them
        ' back.
        Field(Of ComboBox)("cbxState").SelectedIndex = 2
        Field(Of ComboBox)("cbxCountry").SelectedIndex = 2

        Press("butAddNew")

        Assert.Equal("", Field(Of Label)("lblSupplierIdOut").Text)
        For Each box In {"tbxCompanyName", "tbxAddress", "tbxCity", "tbxPostal", "tbxPhone"}
            Assert.Equal("", Field(Of TextBox)(box).Text)
        Next
        Assert.Equal(0, Field(Of ComboBox)("cbxState").SelectedIndex)
        Assert.Equal(0, Field(Of ComboBox)("cbxCountry").SelectedIndex)
    End Sub

    <Fact>
    Public Sub SaveNewStoresTheSupplierAndListsIt()
        Window.Show()
        Press("butAddNew")
        Fill(Tag, "Springfield")
        Field(Of ComboBox)("cbxState").SelectedIndex = 3
        ' The stored IDs are expected to equal the chosen indexes: index 3 should store StateID 3,
        ' and index 1 should store CountryID 1.
        Field(Of ComboBox)("cbxCountry").SelectedIndex = 1

        Press("butSaveNew")

        Assert.Empty(Captions)
        ' Joins the columns with "|" and splits them again. Skip(1) drops SupplierID, whose value
        ' cannot be known in advance.
        Dim stored = Rows("SELECT concat_ws('|', SupplierID, StateID, CountryID, Address, City, Postal, Phone) FROM Suppliers WHERE CompanyName = @p0", Tag).Single().ToString().Split("|"c)
        Assert.Equal({"3", "1", "1 Main St", "Springfield", "90210", "555-0100"}, stored.Skip(1))
        Assert.Contains(stored(0) & "    -   " & Tag, Field(Of ListBox)("lbxSuppliers").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub SaveNewRefusesAShownIdAnEmptyCompanyNameOrAnEmptyCity()
        Window.Show()
        Dim before = Count()
        ' Three refused cases: the ID label shows "7", the company name is empty, or the city is
        ' empty. The label is set after Add New has emptied it.
        For Each refused In {New String() {"7", Tag, "Springfield"}, New String() {"", "", "Springfield"}, New String() {"", Tag, ""}}
            Press("butAddNew")
            Fill(refused(1), refused(2))
            Field(Of Label)("lblSupplierIdOut").Text = refused(0)
            Press("butSaveNew")
        Next

        Assert.Equal({"Save New", "Save New", "Save New"}, Captions)
        Assert.Equal(before, Count())
    End Sub

    <Fact>
    Public Sub ChoosingAListLineFillsEveryFieldFromThatSupplier()
        Window.Show()
        Dim id = SaveNew(Tag)
        ' Changes the country only in the database, and Add New then empties the form, so the
        ' asserts can pass only if choosing reads the stored row.
        Rows("UPDATE Suppliers SET CountryID = 2 WHERE SupplierID = @p0", id)
        Press("butAddNew")

        Choose(id)

        Assert.Equal(id.ToString(), Field(Of Label)("lblSupplierIdOut").Text)
        Assert.Equal(Tag, Field(Of TextBox)("tbxCompanyName").Text)
        Assert.Equal("1 Main St", Field(Of TextBox)("tbxAddress").Text)
        Assert.Equal("Springfield", Field(Of TextBox)("tbxCity").Text)
        Assert.Equal("90210", Field(Of TextBox)("tbxPostal").Text)
        Assert.Equal("555-0100", Field(Of TextBox)("tbxPhone").Text)
        ' SaveNew kept State at index 0, and the CountryID of 2 set above is expected to select
        ' index 2.
        Assert.Equal(0, Field(Of ComboBox)("cbxState").SelectedIndex)
        Assert.Equal(2, Field(Of ComboBox)("cbxCountry").SelectedIndex)
    End Sub

    <Fact>
    Public Sub UpdateStoresTheChangedFieldsAndReloadsTheList()
        Window.Show()
        Dim id = SaveNew(Tag)
        Choose(id)
        ' The apostrophe checks that the name is stored exactly as it was typed.
        Dim renamed = Tag & " O'Brien"
        Field(Of TextBox)("tbxCompanyName").Text = renamed
        Field(Of TextBox)("tbxCity").Text = "Shelbyville"
        Field(Of ComboBox)("cbxState").SelectedIndex = 4

        Press("butUpdate")

        Assert.Empty(Captions)
        Assert.Equal(renamed & "|Shelbyville|4", Rows("SELECT concat_ws('|', CompanyName, City, StateID) FROM Suppliers WHERE SupplierID = @p0", id).Single())
        Assert.Contains(id & "    -   " & renamed, Field(Of ListBox)("lbxSuppliers").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub UpdateRefusesNoIdShownAnEmptyCompanyNameOrAnEmptyCity()
        Window.Show()
        Dim id = SaveNew(Tag)
        ' The first refusal: Add New empties the ID label, so Update must refuse even though the
        ' fields are filled. The loop then adds the empty-name and empty-city cases, which makes
        ' three captions.
        Press("butAddNew")
        Fill(Tag & " changed", "Shelbyville")
        Press("butUpdate")
        For Each refused In {New String() {"", "Shelbyville"}, New String() {Tag & " changed", ""}}
            Choose(id)
            Fill(refused(0), refused(1))
            Press("butUpdate")
        Next

        Assert.Equal({"Update Record", "Update Record", "Update Record"}, Captions)
        ' After all three refusals, the stored name and city must still be the ones SaveNew wrote.
        Assert.Equal(Tag & "|Springfield", Rows("SELECT CompanyName || '|' || City FROM Suppliers WHERE SupplierID = @p0", id).Single())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSupplierReloadsTheListAndEmptiesTheForm()
        Window.Show()
        Dim id = SaveNew(Tag)
        Choose(id)

        Press("Delete")

        Assert.Empty(Captions)
        Assert.Empty(Rows("SELECT 1 FROM Suppliers WHERE SupplierID = @p0", id))
        Assert.DoesNotContain(Field(Of ListBox)("lbxSuppliers").Items.Cast(Of String)(), Function(line) line.StartsWith(id & " "))
        Assert.Equal("", Field(Of Label)("lblSupplierIdOut").Text)
        Assert.Equal("", Field(Of TextBox)("tbxCompanyName").Text)
    End Sub

    <Fact>
    Public Sub DeleteRefusesNoIdShown()
        Window.Show()
        Dim before = Count()
        ' No supplier has been chosen, so the fields hold text but no ID is shown.
        Fill(Tag, "Springfield")

        Press("Delete")

        Assert.Equal({"Delete Record"}, Captions)
        Assert.Equal(before, Count())
    End Sub
End Class

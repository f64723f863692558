Imports Npgsql

''' <summary>
''' Reads and writes the suppliers and the drop-down tables in the PostgreSQL database named by
''' My.Settings.ConnectionString (src/Schema.sql creates it).
''' </summary>
Public Class DataAccess

    Private Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As NpgsqlDataReader
        Dim connection As New NpgsqlConnection(My.Settings.ConnectionString)
        connection.Open()
        Dim command As New NpgsqlCommand(sql, connection)
        Dim i As Integer
        For i = 0 To values.Length - 1
            command.Parameters.AddWithValue("p" & i, values(i))
        Next
        ' Closing the reader closes the connection too.
        Return command.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>
    ''' The column of every row of the table, in the order of the table's key, its first column.
    ''' </summary>
    Public Function PopulateComboBox(ByVal column As String, ByVal table As String) As ArrayList
        Dim values As New ArrayList
        Using reader As NpgsqlDataReader = Execute("SELECT * FROM " & table & " ORDER BY 1")
            While reader.Read()
                values.Add(reader(column))
            End While
        End Using
        Return values
    End Function

    Public Sub AddSupplier(ByVal state As Integer, ByVal country As Integer, ByVal companyName As String, ByVal address As String, ByVal city As String, ByVal postal As String, ByVal phone As String)
        Execute("INSERT INTO Suppliers (StateID, CountryID, CompanyName, Address, City, Postal, Phone) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                state, country, companyName, address, city, postal, phone).Close()
    End Sub

    ''' <summary>
    ''' ID, company name, address, city, state, postal, country and phone of the supplier whose ID
    ''' the text holds.
    ''' </summary>
    Public Function SelectSuppliers(ByVal id As String) As Array
        Dim values(7) As Object
        Using reader As NpgsqlDataReader = Execute("SELECT SupplierID, CompanyName, Address, City, StateID, Postal, CountryID, Phone FROM Suppliers WHERE SupplierID = @p0", Convert.ToInt32(id))
            reader.Read()
            reader.GetValues(values)
        End Using
        Return values
    End Function

    Public Sub UpdateSupplier(ByVal id As Integer, ByVal state As Integer, ByVal country As Integer, ByVal companyName As String, ByVal address As String, ByVal city As String, ByVal postal As String, ByVal phone As String)
        Execute("UPDATE Suppliers SET StateID = @p1, CountryID = @p2, CompanyName = @p3, Address = @p4, City = @p5, Postal = @p6, Phone = @p7 WHERE SupplierID = @p0",
                id, state, country, companyName, address, city, postal, phone).Close()
    End Sub

    Public Sub DeleteSupplier(ByVal id As Integer)
        Execute("DELETE FROM Suppliers WHERE SupplierID = @p0", id).Close()
    End Sub
End Class

Imports Mono.Data.Sqlite

''' <summary>
''' The program's own store: one SQLite file, the one ProgramSettings.DatabasePath names, holding
''' section/field/value rows. Every value goes in as a parameter.
''' </summary>
Public Class SQLite

    Private Shared Function Execute(sql As String, section As String, field As String, value As Object) As Object
        Using conn As New SqliteConnection("Data Source=" & ProgramSettings.DatabasePath)
            conn.Open()
            Using cmd As New SqliteCommand("CREATE TABLE IF NOT EXISTS Data (Section TEXT, Field TEXT, Value)", conn)
                cmd.ExecuteNonQuery()
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@section", section)
                cmd.Parameters.AddWithValue("@field", field)
                cmd.Parameters.AddWithValue("@value", value)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A section with a single value keeps it under an empty field name.
    ''' </summary>
    Public Shared Sub Insert(section As String, value As Object)
        Insert(section, String.Empty, value)
    End Sub

    Public Shared Sub Insert(section As String, field As String, value As Object)
        Execute("INSERT INTO Data (Section, Field, Value) VALUES (@section, @field, @value)", section, field, value)
    End Sub

    Public Shared Sub Update(section As String, field As String, value As Object)
        Execute("UPDATE Data SET Value = @value WHERE Section = @section AND Field = @field", section, field, value)
    End Sub

    Public Shared Function SelectString(section As String) As String
        Return SelectString(section, String.Empty)
    End Function

    Public Shared Function SelectString(section As String, field As String) As String
        Return Convert.ToString(SelectValue(section, field))
    End Function

    Public Shared Function SelectNumeric(section As String, field As String) As Long
        Return Convert.ToInt64(SelectValue(section, field))
    End Function

    Private Shared Function SelectValue(section As String, field As String) As Object
        Return Execute("SELECT Value FROM Data WHERE Section = @section AND Field = @field", section, field, Nothing)
    End Function

    ''' <summary>
    ''' Marks the database as holding the user's own settings rather than the defaults.
    ''' </summary>
    Public Shared Sub SetCustomDefaultsCreated()
        Insert(DbSchema.SECTION_STORAGE, DbSchema.FIELD_STORAGE_CUSTOM_DEFAULTS, True)
    End Sub

End Class

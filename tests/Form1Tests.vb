''' <summary>
''' xUnit tests that run Form1 against a freshly rebuilt SQLite database file. One seeds rows with
''' SQL, then after Show reads the form's private AccountDataSet by reflection; the other types two
''' accounts into the text boxes, clicks Button1 for each and reads the table back with SQL.
''' </summary>
Public Class Form1Tests

    ' A fresh dbtest.mdb from src/dbtest.sql, beside DBTest.exe, where the stand-in opens it.
    Private Function NewDatabase() As SqliteConnection
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbtest.mdb")
        ' File.Delete does nothing when the file is absent, so the first run works too; deleting
        ' clears rows left by earlier tests.
        IO.File.Delete(file)
        Dim cn As New SqliteConnection("Data Source=" & file)
        cn.Open()
        ' The script creates the schema; the connection is returned open and the caller disposes
        ' it.
        Execute(cn, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbtest.sql")))
        Return cn
    End Function

    Private Sub Execute(ByVal cn As SqliteConnection, ByVal sql As String)
        Using command As New SqliteCommand(sql, cn)
            command.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub StartLoadsTheAccountsOfTheDatabase()
        Using cn As SqliteConnection = NewDatabase()
            Execute(cn, "INSERT INTO bdg_Accnt(Act_Name, Act_Num, Act_Owner, Act_Value, Bnk_Id) VALUES ('Checking', '111', 'Ann', 50, 1), ('Savings', '222', 'Bob', 70, 2)")
        End Using
        ' The seeding connection is already closed here, so the form sees only committed rows;
        ' Act_Id 1 and 2 come from the database's counter because the insert omits it.
        Using form As New DBTest.Form1
            form.Show()
            Dim ds As DBTest.AccountDataSet = form.GetType().GetField("objDS_bdg_Accnt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
            Dim rows As DataRowCollection = ds.bdg_Accnt.Rows
            Assert.Equal(2, rows.Count)
            ' ItemArray follows the column order Act_Id, Act_Name, Act_Num, Act_Owner, Act_Value,
            ' Bnk_Id, giving 1|Checking|111|Ann|50|1.
            Assert.Equal("1|Checking|111|Ann|50|1", String.Join("|", rows(0).ItemArray))
            Assert.Equal("2|Savings|222|Bob|70|2", String.Join("|", rows(1).ItemArray))
        End Using
    End Sub

    <Fact>
    Public Sub Button1AddsTheTypedAccount()
        Using cn As SqliteConnection = NewDatabase()
            Using form As New DBTest.Form1
                form.Show()
                For Each account As String() In {New String() {"Holiday", "333", "Carol"}, New String() {"House", "444", "Dan"}}
                    form.Controls("TextBox1").Text = account(0)
                    form.Controls("TextBox2").Text = account(1)
                    form.Controls("TextBox3").Text = account(2)
                    CType(form.Controls("Button1"), Button).PerformClick()
                Next
            End Using
            Dim saved As New List(Of String)
            Using reader As SqliteDataReader = New SqliteCommand("SELECT Act_Name, Act_Num, Act_Owner FROM bdg_Accnt ORDER BY Act_Id", cn).ExecuteReader()
                While reader.Read()
                    saved.Add(reader.GetString(0) & "|" & reader.GetString(1) & "|" & reader.GetString(2))
                End While
            End Using
            ' The first account is not sent again with the second.
            Assert.Equal({"Holiday|333|Carol", "House|444|Dan"}, saved)
        End Using
    End Sub

End Class

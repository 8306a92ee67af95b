''' <summary>
''' The stored login IDs, through DataBaseFunctionHelper's own calls over the account database.
''' </summary>
Public Class AccountTableTests
    <Fact>
    Public Sub AddUpdateListFindAndDeleteAnId()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   IO.Directory.CreateDirectory(f.USER_DATA_DIR_PATH)
                   ' Deleting the database file before recreating it makes every count below start
                   ' from an empty store, so the results do not depend on earlier runs.
                   IO.File.Delete(f.DATABASE_FILE)
                   Assert.True(DataBaseFunctionHelper.CreateDatabase())
                   Assert.True(DataBaseFunctionHelper.CreateTable(Form1.TABLENAME_RAKUTEN_ACCOUNT))
                   Assert.True(DataBaseFunctionHelper.CreateTable(Form1.TABLENAME_AMAZON_ACCOUNT))
                   Dim grid As New DataGridView()
                   grid.Columns.Add("id", "id") : grid.Columns.Add("pass", "pass") : grid.Columns.Add("desc", "desc")
                   ' With the placeholder new row turned off, the grid holds only stored IDs, so
                   ' the final Rows.Count of 1 counts exactly the one ID left after the delete.
                   grid.AllowUserToAddRows = False
                   Dim table = Form1.TABLENAME_RAKUTEN_ACCOUNT

                   ' The return value tells insert from update. A new ID gives 1, and an ID that
                   ' already exists gives 2, as the third call on "O'Neil" shows by replacing that
                   ' ID's password and description.
                   Assert.Equal(1, DataBaseFunctionHelper.AddOrUpdateTableData(table, "O'Neil", "p@ss 1", "main", grid, False))
                   Assert.Equal(1, DataBaseFunctionHelper.AddOrUpdateTableData(table, "bob", "x", "", grid, False))
                   Assert.Equal(2, DataBaseFunctionHelper.AddOrUpdateTableData(table, "O'Neil", "新しい", "changed", grid, False))
                   ' The ordinal sort makes the check independent of the grid's row order:
                   ' "O'Neil" comes before "bob" because uppercase letters precede lowercase ones
                   ' ordinally.
                   Assert.Equal({"O'Neil|新しい|changed", "bob|x|"},
                                grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value)).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray())

                   Dim pass As String = ""
                   Assert.True(DataBaseFunctionHelper.SearchUserInfo(table, "O'Neil", pass))
                   Assert.Equal("新しい", pass)

                   Dim list As New ToolStripDropDownButton()
                   Assert.True(DataBaseFunctionHelper.ShowUserListFromTableData(table, list))
                   Assert.Equal(2, list.DropDownItems.Count)

                   ' Deleting returns 0 when a row went away and 1 when the ID is no longer
                   ' stored, so the repeated delete reports 1 and only "bob" stays in the grid.
                   Assert.Equal(0, DataBaseFunctionHelper.DeleteTableData(table, "O'Neil", grid))
                   Assert.Equal(1, DataBaseFunctionHelper.DeleteTableData(table, "O'Neil", grid))
                   Assert.Equal(1, grid.Rows.Count)
               End Sub)
    End Sub
End Class

''' <summary>
''' The display filters that the result fillers call when they finish. Rows hold the texts the
''' fillers write in those columns.
''' </summary>
Public Class FilterTests
    ''' <summary>
    ''' Each row comes as flat pairs of column index and value. For example, {19, "別", 20, "通常商品"}
    ''' adds one row with column 19 set to "別" and column 20 set to "通常商品". The grid is cleared
    ''' first, so it holds only the given rows.
    ''' </summary>
    Private Shared Function Fill(ByVal dgv As DataGridView, ByVal ParamArray rows()() As Object) As DataGridView
        dgv.Rows.Clear()
        For Each cells In rows
            Dim r = dgv.Rows(dgv.Rows.Add())
            For i = 0 To cells.Length - 1 Step 2
                r.Cells(CInt(cells(i))).Value = cells(i + 1)
            Next
        Next
        Return dgv
    End Function

    Private Shared Function Visible(ByVal dgv As DataGridView) As Boolean()
        ' The placeholder new row is skipped, so the returned flags line up one to one with the
        ' rows passed to Fill.
        Return dgv.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Visible).ToArray()
    End Function

    <Fact>
    Public Sub BooksFilterHidesByPostageAndLimitedKind()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   Dim dgv = Fill(f.dgvRBooks, {19, "別", 20, "通常商品"}, {19, "宅配送料無料", 20, "限定商品"}, {19, "送料無料(コンビニ送料含む)", 20, "通常商品"})
                   f.cboxShowRBooksLimited.SelectedIndex = 0
                   f.chkShowRBooksPostage.Checked = True
                   ' Index 0 of the limited combo shows every kind. The postage check hides only
                   ' the "別" row, because both 送料無料 texts count as free shipping.
                   Assert.Equal({False, True, True}, Visible(dgv))
                   f.cboxShowRBooksLimited.SelectedItem = "限定商品"
                   ' Choosing 限定商品 also hides the 通常商品 row that passed the postage test, so only
                   ' the second row is left.
                   Assert.Equal({False, True, False}, Visible(dgv))
                   f.chkShowRBooksPostage.Checked = False
                   f.cboxShowRBooksLimited.SelectedIndex = 0
                   ' Turning both filters off shows every row again, which proves the filters only
                   ' toggle visibility.
                   Assert.Equal({True, True, True}, Visible(dgv))
               End Sub)
    End Sub

    <Fact>
    Public Sub RankingFilterHidesByTaxPostageCreditAndAvailability()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   ' Columns 8, 9, 16 and 20 are the checked columns. Each row after the first
                   ' differs from it in exactly one of them, so each filter hides one known row.
                   Dim dgv = Fill(f.dgvRRank, {8, "込", 9, "込", 16, 1, 20, 1}, {8, "抜", 9, "込", 16, 1, 20, 1},
                                  {8, "込", 9, "別", 16, 1, 20, 1}, {8, "込", 9, "込", 16, 0, 20, 1}, {8, "込", 9, "込", 16, 1, 20, 0})
                   f.chkShowRRankAvaila.Checked = False
                   f.chkShowRRankTax.Checked = False
                   f.chkShowRRankPostage.Checked = False
                   f.chkShowRRankCredit.Checked = False
                   Assert.Equal({True, True, True, True, True}, Visible(dgv))
                   f.chkShowRRankTax.Checked = True
                   ' The tax filter hides only the row with "抜" in column 8.
                   Assert.Equal({True, False, True, True, True}, Visible(dgv))
                   f.chkShowRRankPostage.Checked = True
                   f.chkShowRRankCredit.Checked = True
                   f.chkShowRRankAvaila.Checked = True
                   ' With all four filters on, only the first row, which passes every test, stays
                   ' visible; the filters combine with AND.
                   Assert.Equal({True, False, False, False, False}, Visible(dgv))
               End Sub)
    End Sub

    <Fact>
    Public Sub HotelFilterHidesByKindAndMeals()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   ' Column 23 holds the lodging kind, and columns 10 and 12 hold the ○/× marks
                   ' for the two meals.
                   Dim dgv = Fill(f.dgvRTravel, {23, "hotel", 10, "○", 12, "×"}, {23, "ryokan", 10, "○", 12, "○"}, {23, "pension", 10, "×", 12, "○"})
                   f.chkShowMorning.Checked = False
                   f.chkShowDinner.Checked = False
                   f.chkShowHotel.Checked = True
                   f.chkShowRyokan.Checked = True
                   f.chkShowPension.Checked = True
                   Assert.Equal({True, True, True}, Visible(dgv))
                   f.chkShowRyokan.Checked = False
                   Assert.Equal({True, False, True}, Visible(dgv))
                   f.chkShowRyokan.Checked = True
                   f.chkShowMorning.Checked = True
                   ' The morning filter hides the pension, whose column 10 is ×.
                   Assert.Equal({True, True, False}, Visible(dgv))
                   f.chkShowDinner.Checked = True
                   ' Adding the dinner filter also hides the hotel, whose column 12 is ×, so a row
                   ' stays only when it passes every enabled filter.
                   Assert.Equal({False, True, False}, Visible(dgv))
               End Sub)
    End Sub
End Class

' Shows the browser's bookmark menu items in a grid, lets the user delete the checked rows, and
' then rebuilds both the bookmark file and the menu from the rows that remain. Loading copies each
' menu item's text and tag into grid columns 1 and 2, with column 0 holding the check mark. After
' a deletion the grid is treated as the source of truth, so the menu is cleared and refilled in
' grid order.
Imports System.Windows.Forms
Imports System.Drawing

Public Class BookmarkList

#Region "フォーム読み込み"

    Private Sub BookmarkList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Form1.tssBrwsBkmk.DropDownItems.Count = 0 Then
                Exit Sub
            End If

            Dim mnu As ToolStripDropDownItem
            Dim i As Integer = 0

            ' Rows are appended in menu order, so the counter i always matches the index of the
            ' row just added.
            For Each mnu In Form1.tssBrwsBkmk.DropDownItems
                dgvBkmk.Rows.Add()
                dgvBkmk(1, i).Value = mnu.Text
                dgvBkmk(2, i).Value = mnu.Tag
                i += 1
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "お気に入りリスト読み込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "選択したお気に入りの削除"

    Private Sub btnDelBkmk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelBkmk.Click

        Try
            '何もなければ終了
            If dgvBkmk.RowCount = 0 Then
                Exit Sub
            End If
            Dim ans As DialogResult = MessageBox.Show("チェックしたお気に入りを全て削除しますか？", "お気に入り削除確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If ans = Windows.Forms.DialogResult.Yes Then
                Dim bln As Boolean = False
                ' ※注意 削除は昇順で行う。降順で行うと削除したお気に入り項目の下の項目のチェックボックスが勝手にチェックされてしまう

                Dim intCount As Integer = dgvBkmk.RowCount
                Dim intCheckCount As Integer = 0
                Dim intRemoveCount As Integer = 0

                'チェックしたの件数
                For i As Integer = 0 To intCount - 1
                    If dgvBkmk(0, i).Value = True Then
                        intCheckCount += 1
                    End If
                Next

                '昇順で削除
                For i As Integer = 0 To intCount - 1
                    'チェックしたものが全て削除されていれば終了
                    If intRemoveCount = intCheckCount Then
                        ' The loop bound stays at the original row count while rows are removed,
                        ' so stopping once every checked row is gone keeps i from indexing past
                        ' the shrunken grid.
                        Exit For
                    End If
                    '選択されたものを削除
                    If dgvBkmk(0, i).Value = True Then
                        dgvBkmk.Rows.RemoveAt(i)
                        ' Removing row i shifts the next row up into index i, so stepping back
                        ' makes the loop check it too. For example, with rows 1 and 2 checked, row
                        ' 1 is removed, i returns to 1, and the former row 2 is removed next.
                        i -= 1
                        intRemoveCount += 1
                        bln = True
                    End If
                Next
                'そのあと全て消す
                Form1.tssBrwsBkmk.DropDownItems.Clear()
                ' それからdgvにて残るお気に入りを追加
                Dim j As Integer = 0
                ' Passing False overwrites the file, which then holds one tab-separated name and
                ' tag per remaining row.
                Using sw As New System.IO.StreamWriter(Form1.BkmkFile, False)
                    For Each dtgRow As DataGridViewRow In dgvBkmk.Rows
                        'ファイルへ書き込み
                        sw.WriteLine(dtgRow.Cells(1).Value & vbTab & dtgRow.Cells(2).Value)
                        'ブラウザのお気に入りに追加
                        Form1.tssBrwsBkmk.DropDownItems.Add(dtgRow.Cells(1).Value)
                        Form1.tssBrwsBkmk.DropDownItems(Form1.tssBrwsBkmk.DropDownItems.Count - 1).Tag = dtgRow.Cells(2).Value
                        j += 1
                    Next
                End Using

                MessageBox.Show("お気に入りを削除しました。", "お気に入り削除完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "お気に入り削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

#End Region

#Region "閉じる"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        If dgvBkmk.RowCount <> 0 Then
            dgvBkmk.Rows.Clear()
        End If
        Me.Close()
    End Sub

#End Region

End Class

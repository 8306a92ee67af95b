''' <summary>
''' Form that manages two lists of login ID and password pairs, one per account table, and shows
''' each list in its own grid. On load, both grids are filled from the database. The add buttons and
''' the grid clicks pass that side's text boxes, table name and grid into two shared routines. The
''' first routine validates and saves typed entries. The second edits or deletes the clicked row,
''' and all storage goes through DataBaseFunctionHelper, whose integer return codes are turned into
''' messages here.
''' </summary>
Public Class AddAccountInfo

    ''' <summary>
    ''' The directory path is joined without adding a separator, so it must already end with one for
    ''' these names to point inside it.
    ''' </summary>
    Public RAKUTEN_ACCOUNT_FILE As String = Form1.USER_DATA_DIR_PATH & "rakutenAccount"
    Public AMAZON_ACCOUNT_FILE As String = Form1.USER_DATA_DIR_PATH & "amazonAccount"

    ''' <summary>
    ''' The grids are loaded independently, so if one table fails to load, only an error box is
    ''' shown and the other grid is still filled.
    ''' </summary>
    Private Sub AddAccountInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '楽天会員情報一覧の表示
        If DataBaseFunctionHelper.ShowTableData(Form1.TABLENAME_RAKUTEN_ACCOUNT, dgvRakuAccountList) = False Then
            MessageBox.Show("楽天会員情報の読み込みに失敗しました。", "会員情報取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'Amazon会員情報一覧の表示
        If DataBaseFunctionHelper.ShowTableData(Form1.TABLENAME_AMAZON_ACCOUNT, dgvAmazonAccountList) = False Then
            MessageBox.Show("Amazon会員情報の読み込みに失敗しました。", "会員情報取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Passes this side's ID and password boxes, its table name and its grid to the shared save
    ''' routine.
    ''' </summary>
    Private Sub btnRakuUserAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuUserAdd.Click
        '楽天会員情報の追加or更新処理メイン
        UserInfoAddUpdateMain(tboxRakuID, tboxRakuPass, Form1.TABLENAME_RAKUTEN_ACCOUNT, dgvRakuAccountList)
    End Sub

    Private Sub btnAmazonUserAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmazonUserAdd.Click
        'Amazon会員情報の追加or更新処理メイン
        UserInfoAddUpdateMain(tboxAmazonID, tboxAmazonPass, Form1.TABLENAME_AMAZON_ACCOUNT, dgvAmazonAccountList)
    End Sub

    ''' <summary>
    ''' Only an empty string is rejected, so a value of spaces passes. The user must confirm before
    ''' saving. After AddOrUpdateTableData runs, its code maps to a message: 1 added, 2 updated, 3
    ''' cancelled, 99 not done. Any other code shows nothing. Any exception is shown as an error box
    ''' instead of being thrown on.
    ''' </summary>
    Private Sub UserInfoAddUpdateMain(ByVal tboxID As TextBox, ByVal tboxPass As TextBox, ByVal tblName As String, ByVal dgv As DataGridView)
        Try
            'IDの未入力チェック
            If tboxID.Text = "" Then
                MessageBox.Show("ログインIDを指定してください。", "ID未設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'パスワードの未入力チェック
            If tboxPass.Text = "" Then
                MessageBox.Show("パスワードを指定してください。", "パスワード未設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'ID登録
            Dim loginID As String = tboxID.Text
            Dim loginPass As String = tboxPass.Text

            '登録内容確認ダイアログ
            Dim dr As DialogResult = MessageBox.Show("このアカウント情報で保存しますか？" & vbCrLf & "ID : " & loginID & vbCrLf & "Pass : " & loginPass, "会員情報追加", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' The dialog offers only Yes and No, so any answer other than No goes on to save.
            If dr = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The third value is always empty from this form, and True is passed here while the
            ' grid's edit path passes False for the same call.
            Dim rtnCode As Integer = DataBaseFunctionHelper.AddOrUpdateTableData(tblName, loginID, loginPass, "", dgv, True)

            '登録時のメッセージ表示
            If rtnCode = 1 Then
                '追加保存完了
                MessageBox.Show("会員情報を保存しました。", "追加保存完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf rtnCode = 2 Then
                '更新保存完了
                MessageBox.Show("会員情報を更新しました。", "更新完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf rtnCode = 3 Then
                'キャンセル
                MessageBox.Show("キャンセルしました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf rtnCode = 99 Then
                '未処理
                MessageBox.Show("追加処理が正常に完了しませんでした。", "追加保存未処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            ' Exceptions from validation, the dialogs or the database call all end here, and
            ' nothing is saved after the point of failure.
            MessageBox.Show(ex.Message, "会員情報追加エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' DataGridViewCellクリック時(共通)
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生オブジェクトからの情報</param>
    ''' <remarks></remarks>
    Private Sub dgvRakuAccountList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRakuAccountList.CellClick
        ' This fires for clicks on any cell and header, but only cells of columns 2 and 3 trigger
        ' an action.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then CurrentID_PassUpdate(dgvRakuAccountList, Form1.TABLENAME_RAKUTEN_ACCOUNT)
    End Sub

    ''' <summary>
    ''' A row or column index of -1 means a header was clicked, and such clicks are skipped.
    ''' </summary>
    Private Sub dgvAmazonAccountList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAmazonAccountList.CellClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then CurrentID_PassUpdate(dgvAmazonAccountList, Form1.TABLENAME_AMAZON_ACCOUNT)
    End Sub

    ''' <summary>
    ''' 会員情報の削除・修正を行う(共通)
    ''' </summary>
    ''' <param name="dgv">dataGridView</param>
    ''' <param name="tblName">テーブル名</param>
    ''' <remarks></remarks>
    Private Sub CurrentID_PassUpdate(ByVal dgv As DataGridView, ByVal tblName As String)
        ' Column 2 changes the row's password and column 3 deletes the row, both keyed by the ID
        ' in column 0. Clicks on columns 0 and 1 match no case and do nothing.
        Try
            ' CurrentRow and CurrentCell are read instead of e; a cell click has made the clicked
            ' cell current. If the grid has no rows, CurrentRow is Nothing and the exception is
            ' shown and traced below.
            Dim idxCurrentRow As Integer = dgv.CurrentRow.Index
            ' CStr throws if the cell holds DBNull, and that exception is shown and traced by the
            ' Catch below.
            Dim curID As String = CStr(dgv.Item(0, idxCurrentRow).Value)
            Dim curPass As String = CStr(dgv.Item(1, idxCurrentRow).Value)

            Dim newPass As String = ""

            '列Index
            '0 : ログインID
            '1 : パスワード
            '2 : 編集
            '3 : 削除
            Select Case dgv.CurrentCell.ColumnIndex
                Case 2
                    ' InputBox returns an empty string both when it is cancelled and when the box
                    ' is cleared. The check below treats both as no change, so a password can't be
                    ' set empty this way.
                    newPass = InputBox("変更するパスワードを入力してください。", "パスワード変更", curPass)
                    If newPass <> "" Then
                        Dim dialogR As DialogResult = MessageBox.Show("以下のパスワードに変更しますか？" & vbCrLf & "対象ID : " & curID & vbCrLf & "変更後パスワード : " & newPass, "パスワード変更確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dialogR = Windows.Forms.DialogResult.Yes Then

                            ' The existing ID is passed, so this goes through the same
                            ' add-or-update call as the form buttons, with False as the last
                            ' argument.
                            Dim rtnCd As Integer = DataBaseFunctionHelper.AddOrUpdateTableData(tblName, curID, newPass, "", dgv, False)
                            '登録時のメッセージ表示
                            If rtnCd = 1 Then
                                '追加保存完了
                                MessageBox.Show("会員情報を保存しました。", "追加保存完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf rtnCd = 2 Then
                                '更新保存完了
                                MessageBox.Show("会員情報を更新しました。", "更新完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf rtnCd = 3 Then
                                'キャンセル
                                MessageBox.Show("キャンセルしました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf rtnCd = 99 Then
                                '未処理
                                MessageBox.Show("更新処理が正常に完了しませんでした。", "会員情報更新処理エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    End If
                ' Deletion asks for confirmation and shows the stored password so the user can
                ' check it is the right record.
                Case 3
                    Dim dialogR As DialogResult = MessageBox.Show("以下の会員情報を削除しますか？" & vbCrLf & "対象ID : " & curID & vbCrLf & "パスワード : " & curPass, "削除確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If dialogR = Windows.Forms.DialogResult.Yes Then
                        ' Deletes by ID alone. The return codes are 0 deleted, 1 no matching ID,
                        ' 99 failed, and any other code shows nothing.
                        Dim dsRtnCd As Integer = DataBaseFunctionHelper.DeleteTableData(tblName, curID, dgv)
                        If dsRtnCd = 0 Then
                            MessageBox.Show("会員情報を削除しました。", "削除完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ElseIf dsRtnCd = 1 Then
                            MessageBox.Show("削除する会員情報が見つかりませんでした。", "該当なし", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf dsRtnCd = 99 Then
                            MessageBox.Show("削除処理が正常に完了しませんでした。", "会員情報削除処理エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "会員情報更新エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The grid name is traced so the log shows which of the two lists failed.
            Form1.Trace("[Account DataCell ClickFunc exError] : " & ex.Message & " (" & dgv.Name & ")")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing needs no save step, because each add, edit and delete was already written when
        ' it was confirmed.
        Me.Close()
    End Sub
End Class

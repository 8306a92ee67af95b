' Keeps an account list in a Jet 4.0 .mdb file at Form1.DATABASE_FILE. It uses ADOX to create the
' file and a table, and ADODB to read and write rows. CreateDatabase must run before CreateTable,
' which builds a table keyed on LoginID with Password and Description columns.
' AddOrUpdateTableData encrypts the password through EncryptDecryptHelper before storing it. It
' and DeleteTableData both reload the grid through ShowTableData, which decrypts each password
' back for display. Each method opens and closes its own connection, and exceptions inside its Try
' become a failure return value plus a Form1.Trace line instead of propagating.
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO

Public Class DataBaseFunctionHelper
	' *************************************************************************************************************************
	' データベースファイルを作成するメソッド
	' <引数名> なし
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function CreateDatabase() As Boolean
		' The result starts as False and becomes True only at the end of the Try, so any exception
		' from Create leaves False.
		CreateDatabase = False
		Try
			' データベースへの接続文字列(Microsoft.Jet.OLEDB.4.0を使用)
			Dim strConnection As String = _
			  "Provider=Microsoft.Jet.OLEDB.4.0; Data Source =" & Form1.DATABASE_FILE & "; " & _
			  "Jet OLEDB:Engine Type= 5"

			' ADOXオブジェクト(データベース操作用オブジェクト)を準備
			Dim cat As New ADOX.Catalog()

			' 新しいデータベースファイル(.mdb)を作成
			cat.Create(strConnection)

			' ADOXオブジェクトを解放
			cat = Nothing

			CreateDatabase = True
		Catch ex As Exception
			' The error is shown to the user as well as traced; CreateTable only traces.
			MessageBox.Show(ex.Message, "データベース作成エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Form1.Trace("[CreateDatabase exError] : " & ex.Message)
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルを作成するメソッド
	' <引数名> tblName - テーブル名
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function CreateTable(ByVal tblName As String) As Boolean
		CreateTable = False
		Try
			' データベースへの接続文字列(Microsoft.Jet.OLEDB.4.0を使用)
			Dim strConnection As String = _
			  "Provider=Microsoft.Jet.OLEDB.4.0; Data Source =" & Form1.DATABASE_FILE & "; " & _
			  "Jet OLEDB:Engine Type= 5"

			' ADOXオブジェクト(データベース操作用オブジェクト)を準備
			Dim cat As New ADOX.Catalog()
			' Assigning ActiveConnection opens the existing file, so CreateDatabase must have
			' created it first; otherwise this fails and False is returned.
			cat.ActiveConnection = strConnection

			' ADOXオブジェクトを使って、空のテーブルを作成
			Dim tbl As New ADOX.Table
			With tbl
				.Name = tblName  'テーブル名を指定
				' Linking the table to the catalog gives access to provider-specific properties
				' such as the Jet zero-length setting used on Description below.
				.ParentCatalog = cat

				' カラム作成
				' 第二引数：データ型
				' 第三引数：データ長
				' 主キーはメモ型にできないので、LoginIDは200文字のテキスト型
				.Columns.Append("LoginID", ADOX.DataTypeEnum.adVarWChar, 200)
				' Password holds the Base64 string from EncryptDecryptHelper.encryptText, not the
				' plain password.
				.Columns.Append("Password", ADOX.DataTypeEnum.adLongVarWChar, 200)
				.Columns.Append("Description", ADOX.DataTypeEnum.adLongVarWChar, 200)
				' 説明文は空文字列で保存されるので、長さ0の文字列を許可する
				.Columns("Description").Properties("Jet OLEDB:Allow Zero Length").Value = True

				' 主キーを作成
				.Keys.Append("PrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, "LoginID", "", "")
			End With

			' データベース上にテーブル作成
			cat.Tables.Append(tbl)

			' ADOXオブジェクトを解放
			cat = Nothing

			' True only after the table is appended to the catalog; appending a name that already
			' exists fails and leaves False.
			CreateTable = True
		Catch ex As Exception
			Form1.Trace("[CreateTable exError] : " & ex.Message & "(TableName:" & tblName & ")")
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルにアカウント情報を追加・更新するメソッド
	' <引数名> tblName - テーブル名
	' <引数名> loginID - アカウントLoginID
	' <引数名> pass - アカウントPassword
	' <引数名> desc - アカウント説明文
	' <引数名> dgv - 情報表示してるDataGridView
	' <返り値> int
	'   <1(追加成功)>
	'   <2(更新成功)>
	'   <3(更新取消)>
	'   <99(更新失敗)>
	' *************************************************************************************************************************
	Public Shared Function AddOrUpdateTableData(ByVal tblName As String, ByVal loginID As String, ByVal pass As String, desc As String, dgv As System.Windows.Forms.DataGridView, ByVal msgFlg As Boolean) As Integer
		' 99 is the default, so every early exit and every exception reports failure; 1 means
		' added, 2 means updated, 3 means the user declined the overwrite.
		AddOrUpdateTableData = 99
		Try
			Dim cnn As New ADODB.Connection
			Dim rst As New ADODB.Recordset
			Dim strExecute As String
			Dim strEncPass As String = ""
			' Encryption runs before the database is opened, so a failed encryption returns 99
			' without touching the file; encryptText shows its own error box.
			If EncryptDecryptHelper.encryptText(pass, strEncPass) = False Then
				Exit Function
			End If
			' ************************
			' ***データテーブル更新***
			' ************************
			' 接続文字列の代入
			cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Form1.DATABASE_FILE & ";Jet OLEDB:Engine Type=5;"
			' 接続
			cnn.Open()
			' データベースのデータを参照するSQL
			strExecute = "Select * from " & tblName & " where LoginID = '" & Replace(loginID, "'", "''") & "'"
			' A keyset cursor with optimistic locking gives an updatable recordset, which AddNew,
			' the field writes and Update below depend on. Quotes in the ID are doubled, e.g.
			' O'Neil is queried as 'O''Neil'.
			rst.Open(strExecute, cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			' LoginID重複有無調査
			If rst.EOF = True Then  ' データベースにLoginIDが無い場合
				' Addで１レコード追加
				rst.AddNew()
				rst.Fields("LoginID").Value = loginID
				rst.Fields("Password").Value = strEncPass
				rst.Fields("Description").Value = desc
				' LoginID is the primary key, so the query yields at most one row and EOF means no
				' match.
				AddOrUpdateTableData = 1
			Else
				' With msgFlg False an existing account is overwritten without asking.
				If msgFlg = True Then
					If MessageBox.Show("このアカウントは既に保存済みです。" & vbCrLf & _
						"既存のアカウント情報を更新しますか？", "更新確認", _
						MessageBoxButtons.YesNo, _
						MessageBoxIcon.Question) = DialogResult.No Then
						' Declining closes everything and returns 3 without reloading the grid,
						' since nothing changed.
						AddOrUpdateTableData = 3
						rst.Close()
						cnn.Close()
						rst = Nothing
						cnn = Nothing
						Exit Function
					End If
				End If
				' 更新する１レコードを選択
				rst.Fields("LoginID").Value = loginID
				' The matched row is edited in place; Jet compares text without case, so the
				' LoginID write can change the stored spelling, e.g. abc replaced by ABC.
				rst.Fields("Password").Value = strEncPass
				rst.Fields("Description").Value = desc
				AddOrUpdateTableData = 2
			End If
			' 更新
			rst.Update()
			' Recordsetオブジェクトを閉じる
			rst.Close()
			cnn.Close()
			rst = Nothing
			cnn = Nothing
			' The row is already saved here, but a failed grid reload still turns 1 or 2 into 99.
			If ShowTableData(tblName, dgv) = False Then
				AddOrUpdateTableData = 99
			End If
		Catch ex As Exception
			Form1.Trace("[AddTableData exError] : " & ex.Message & "(TableName:" & tblName & ")")
			AddOrUpdateTableData = 99
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルのアカウント情報を削除するメソッド
	' <引数名> tblName - テーブル名
	' <引数名> loginID - アカウントLoginID
	' <引数名> dgv - 情報表示してるDataGridView
	' <返り値> int
	'   <TABLE_DELETED=0(削除成功)>
	'   <TABLE_NOT_FOUND=1(未存在)>
	'   <TABLE_UPDATE_FAILED=99(更新失敗)>
	' *************************************************************************************************************************
	Public Shared Function DeleteTableData(ByVal tblName As String, ByVal loginID As String, dgv As System.Windows.Forms.DataGridView) As Integer
		' 99 is the default for early failure or exceptions; 0 means deleted, 1 means no matching
		' LoginID.
		DeleteTableData = 99
		Try
			Dim cnn As New ADODB.Connection
			Dim rst As New ADODB.Recordset
			Dim strExecute As String

			' ************************
			' ***データテーブル更新***
			' ************************
			' 接続文字列の代入
			cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Form1.DATABASE_FILE & ";Jet OLEDB:Engine Type=5;"
			' 接続
			cnn.Open()
			' データベースのデータを参照するSQL
			strExecute = "Select * from " & tblName & " where LoginID = '" & Replace(loginID, "'", "''") & "'"
			rst.Open(strExecute, cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			' 選択したLoginIDと一致するコードが無ければ1を返す。
			If rst.EOF = True Then  ' データベースにLoginIDが無い場合
				DeleteTableData = 1
			Else
				' Only the current row, the single match, is removed; with this non-batch lock
				' type the delete is applied at once without calling Update.
				rst.Delete(ADODB.AffectEnum.adAffectCurrent)
				DeleteTableData = 0
			End If
			' Recordsetオブジェクトを閉じる
			rst.Close()
			cnn.Close()
			rst = Nothing
			cnn = Nothing
			' The grid is reloaded even when nothing was found, and a failed reload overrides 0 or
			' 1 with 99.
			If ShowTableData(tblName, dgv) = False Then
				DeleteTableData = 99
			End If
		Catch ex As Exception
			Form1.Trace("[AddTableData exError] : " & ex.Message & "(TableName:" & tblName & ")")
			DeleteTableData = 99
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルのアカウント情報を表示するメソッド
	' <引数名> tblName - テーブル名
	' <引数名> dgv - 情報表示してるDataGridView
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function ShowTableData(ByVal tblName As String, dgv As System.Windows.Forms.DataGridView) As Boolean
		' True only after every record has been loaded into the grid.
		ShowTableData = False
		Try
			Dim cnn As New ADODB.Connection
			Dim rst As New ADODB.Recordset
			Dim strDecPass As String
			Dim strSQL As String
			Dim strConnection As String
			Dim dbName As String
			' Three slots (indexes 0 to 2), filled per record and added as one grid row in
			' LoginID, password, description order.
			Dim rowdata(2) As String

			dbName = "Admin"
			strSQL = ""
			strDecPass = ""

			' ********************
			' ***データベース参照***
			' ********************
			' 接続文字列の代入
			strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Form1.DATABASE_FILE & ";Jet OLEDB:Engine Type=5;"
			' 接続
			cnn.Open(strConnection)
			' データベースのデータを参照するSQL
			strSQL = "SELECT * FROM " & tblName

			' Recordsetオブジェクトを開く
			rst.Open(strSQL, cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

			' dgvクリア
			dgv.Rows.Clear()
			' 全てのレコードにセットする
			Do While rst.EOF = False
				' If any stored password fails to decrypt, this closes the database and returns False
				' at once, and the grid keeps only the rows added before it.
				If EncryptDecryptHelper.decryptText(rst.Fields("Password").Value, strDecPass) = False Then
					rst.Close()
					cnn.Close()
					Exit Function
				End If
				rowdata(0) = rst.Fields("LoginID").Value
				' The grid shows the decrypted plain password, not the stored Base64 text.
				rowdata(1) = strDecPass
				rowdata(2) = rst.Fields("Description").Value
				' Rows appear in the order the recordset returns them, since the query has no
				' ORDER BY.
				dgv.Rows.Add(rowdata)
				rst.MoveNext()
			Loop
			' 確認されたアカウント情報を解放
			rst.Close()
			cnn.Close()
			rst = Nothing
			cnn = Nothing
			ShowTableData = True
		Catch ex As Exception
			' An exception here can leave the grid already cleared or partly filled.
			Form1.Trace("[ShowTableData exError] : " & ex.Message)
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルのアカウント情報を表示するメソッド
	' <引数名> tblName - テーブル名
	' <引数名> tslDropDownBtn - アカウント名を選択する選択肢としてセットするToolStripDropDownButton
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function ShowUserListFromTableData(ByVal tblName As String, tslDropDownBtn As System.Windows.Forms.ToolStripDropDownButton) As Boolean
		' True only after every LoginID has been added to the drop-down.
		ShowUserListFromTableData = False
		Try
			Dim cnn As New ADODB.Connection
			Dim rst As New ADODB.Recordset
			Dim strSQL As String
			Dim strConnection As String
			Dim dbName As String

			dbName = "Admin"
			strSQL = ""

			' ********************
			' ***データベース参照***
			' ********************
			' 接続文字列の代入
			strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Form1.DATABASE_FILE & ";Jet OLEDB:Engine Type=5;"
			' 接続
			cnn.Open(strConnection)
			' データベースのデータを参照するSQL
			strSQL = "SELECT * FROM " & tblName

			' Recordsetオブジェクトを開く
			rst.Open(strSQL, cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

			' アカウントリストを選択する選択肢としてドロップダウンボタンにセット
			If tslDropDownBtn.DropDownItems.Count <> 0 Then
				' Existing items are removed first so repeated calls do not duplicate entries.
				tslDropDownBtn.DropDownItems.Clear()
			End If
			' 全てのレコードにセットする
			Do While rst.EOF = False
				' Only LoginID is read; passwords are not decrypted here, so unlike ShowTableData
				' a bad stored password does not stop the list.
				tslDropDownBtn.DropDownItems.Add(rst.Fields("LoginID").Value)
				rst.MoveNext()
			Loop
			' 確認されたアカウント情報を解放
			rst.Close()
			cnn.Close()
			rst = Nothing
			cnn = Nothing
			ShowUserListFromTableData = True
		Catch ex As Exception
			Form1.Trace("[ShowUserListFromTableData exError] : " & ex.Message)
		End Try
	End Function
	' *************************************************************************************************************************
	' データテーブルからアカウント情報を検索するメソッド
	' <引数名> tblName - テーブル名
	' <引数名> loginID - アカウントLoginID
	' <引数名> pass - アカウントPassword[ByRef][復号化Text]
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function SearchUserInfo(ByVal tblName As String, ByVal loginID As String, ByRef pass As String) As Boolean
		' False covers exceptions and decryption failure; True is also reached when no account
		' matches.
		SearchUserInfo = False
		Try
			Dim cnn As New ADODB.Connection
			Dim rst As New ADODB.Recordset
			Dim strExecute As String

			' 接続文字列の代入
			cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Form1.DATABASE_FILE & ";Jet OLEDB:Engine Type=5;"
			' 接続
			cnn.Open()
			' データベースのデータを参照するSQL
			strExecute = "Select * from " & tblName & " where LoginID = '" & Replace(loginID, "'", "''") & "'"
			rst.Open(strExecute, cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If rst.EOF = True Then  ' データベースにLoginIDが無い場合
				' After this message the method still returns True, leaving pass as the caller
				' passed it.
				MessageBox.Show("アカウント情報が見つかりません。", "パスワード該当なし", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Else
				' decryptText writes straight into the caller's ByRef pass and shows its own error
				' box on failure.
				If EncryptDecryptHelper.decryptText(rst.Fields("Password").Value, pass) = False Then
					rst.Close()
					cnn.Close()
					Exit Function
				End If
			End If
			' Recordsetオブジェクトを閉じる
			rst.Close()
			cnn.Close()
			rst = Nothing
			cnn = Nothing
			SearchUserInfo = True
		Catch ex As Exception
			Form1.Trace("[SearchUserInfo exError] : " & ex.Message & "(TableName:" & tblName & ")")
		End Try
	End Function
End Class

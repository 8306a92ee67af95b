' Encrypts and decrypts strings with Windows DPAPI (ProtectedData) scoped to the current user and
' stores the ciphertext as Base64 text. encryptText goes UTF-8, then Protect, then Base64;
' decryptText reverses each step. Both pass the shared entropy array, which must be identical on
' both sides for Unprotect to succeed. Because of CurrentUser scope, values encrypted under one
' Windows account cannot be decrypted under another. Results come back through ByRef, with True or
' False as the return value.
Imports System.Security.Cryptography
Imports System.Text

Public Class EncryptDecryptHelper
	' *************************************************************************************************************************
	' データの暗号化処理を行うメソッド
	' <引数名> strSourceText - 元の文字列
	' <引数名> strEncText - 戻り値である暗号化された文字列結果(ByRef)
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared entropy As Byte() = New Byte() {0, 0, 0, 0}
	''' <summary>
	''' When any step throws, the result stays False and strEncText keeps its old value.
	''' </summary>
	Public Shared Function encryptText(strSourceText As String, ByRef strEncText As String)
		encryptText = False
		Dim secret As Byte()
		Try
			' エンコードオブジェクト作成
			Dim enc As Encoding = Encoding.UTF8
			' 文字列をバイト配列に変換
			Dim rawData As Byte() = enc.GetBytes(strSourceText)
			' データ暗号化
			secret = ProtectedData.Protect(rawData, entropy, DataProtectionScope.CurrentUser)
			' base64変換
			strEncText = Convert.ToBase64String(secret)
			encryptText = True
		Catch ex As Exception
			MessageBox.Show(ex.Message, "暗号化エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Form1.Trace("[EncryptText exError] : " & ex.Message)
		End Try
	End Function
	' *************************************************************************************************************************
	' データの複合化処理を行うメソッド
	' <引数名> strSourceText - 元の暗号化された文字列
	' <引数名> strDecText - 戻り値である複合化された文字列結果(ByRef)
	' <返り値> True/False
	'   <正常値>
	'          True
	'   <異常値>
	'          False
	' *************************************************************************************************************************
	Public Shared Function decryptText(strSourceText As String, ByRef strDecText As String)
		decryptText = False
		Try
			' base64をバイト配列に変換
			Dim b64 As Byte() = Convert.FromBase64String(strSourceText)
			' データ複合化
			Dim plainText As Byte() = ProtectedData.Unprotect(b64, entropy, DataProtectionScope.CurrentUser)
			' 文字列に変換
			strDecText = Encoding.UTF8.GetString(plainText)
			decryptText = True
		Catch ex As Exception
			MessageBox.Show(ex.Message, "複合化エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Form1.Trace("[DecryptText exError] : " & ex.Message)
		End Try
	End Function
End Class

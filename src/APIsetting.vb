''' <summary>
''' A form for viewing and editing three API credential strings. On load, it refreshes the shared
''' Settings.Instance from a binary file and copies its values into the text boxes. On save, it
''' writes the text boxes back into Settings.Instance and persists them to the file. Load must
''' therefore run before the fields are read, and the save call must come after the assignments.
''' Link labels open external pages in the shell through chkAPIinfo, which reports any launch error
''' in a message box.
''' </summary>
Public Class APIsetting


    Private Sub lblRakuDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRakuDev.LinkClicked
        Dim url As String = "https://grp02.id.rakuten.co.jp/rms/nid/login?service_id=i10"

        chkAPIinfo(url)
    End Sub

    Private Sub lblAmaAccID_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAmaAccID.LinkClicked
        Dim url As String = "https://aws-portal.amazon.com/gp/aws/developer/account/index.html/?ie=UTF8&action=access-key"
        chkAPIinfo(url)

    End Sub

    Private Sub lblAmaAssoID_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim url As String = "https://affiliate.amazon.co.jp/"
        chkAPIinfo(url)
    End Sub

    Private Sub lblDwsApiCode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDwsApiCode.LinkClicked
        Dim url As String = "http://www.d-064.com/han/dws_han.php"
        chkAPIinfo(url)
    End Sub

    ''' <summary>
    ''' The function returns Nothing on every path and callers ignore the result, so a failed launch
    ''' shows up only as the message box.
    ''' </summary>
    Private Function chkAPIinfo(ByVal url)
        Try
            System.Diagnostics.Process.Start(url)
        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try

        Return Nothing
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            With Settings.Instance
                ' RTrim removes trailing spaces only, so any leading whitespace in a pasted key is
                ' stored as it is.
                .AmaAccKey = RTrim(tboxAmaAccKey.Text)
                .RakuDevID = RTrim(tboxRakuDevID.Text)
                .DwsApiCode = RTrim(tboxDwsApiCode.Text)
            End With

            ' Saving happens only after all three fields are assigned; an exception from any step
            ' lands in the catch, and the form stays open.
            Settings.SaveToBinaryFile()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "アプリケーション設定エラー", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Nothing is saved here, so edits made without pressing save are discarded when the form
        ' closes.
        Me.Close()
    End Sub

    Private Sub APIsetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try
            ' If loading throws, the three text-box assignments below are skipped and the boxes
            ' keep their designer values.
            Settings.LoadFromBinaryFile()

            tboxAmaAccKey.Text = Settings.Instance.AmaAccKey
            tboxRakuDevID.Text = Settings.Instance.RakuDevID
            tboxDwsApiCode.Text = Settings.Instance.DwsApiCode
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定復元エラー", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try



    End Sub
End Class

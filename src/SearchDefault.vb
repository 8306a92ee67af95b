' Lets the user view and change default search options for several catalog categories, a ranking
' search and a travel search, kept in the shared Settings.Instance object. On load it reloads the
' settings file if one exists and copies each stored index or flag into its combo box or radio
' button. On save it copies the controls back with the same pairing and writes the file. The two
' handlers must stay in step, or a setting is either never restored or never saved. Errors in
' either path are shown in a message box.
Imports System.IO

Public Class SearchDefault
    Private Sub SearchDefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Settings are reloaded only when the file named by Form1.SettingFile exists;
            ' otherwise the controls take whatever values Settings.Instance already holds.
            If File.Exists(Form1.SettingFile) Then
                Call Settings.LoadFromBinaryFile()
            End If
            ' Stored values are list positions, not item texts, so reordering or inserting combo
            ' box items changes what a saved number means. An index past the item count throws
            ' ArgumentOutOfRangeException.
            cboxRakuHits.SelectedIndex = Settings.Instance.RakuHits
            cboxRakuSort.SelectedIndex = Settings.Instance.RakuSort

            cboxAmaCond.SelectedIndex = Settings.Instance.AmaCond
            cboxAmaItemCnt.SelectedIndex = Settings.Instance.AmaHits

            cboxRBooksCnt.SelectedIndex = Settings.Instance.RBooksCnt
            cboxRBooksSize.SelectedIndex = Settings.Instance.RBooksSize
            cboxRBooksSort.SelectedIndex = Settings.Instance.RBooksSort
            cboxRBooksStock.SelectedIndex = Settings.Instance.RBooksStock

            cboxRCDCnt.SelectedIndex = Settings.Instance.RCDCnt
            cboxRCDSort.SelectedIndex = Settings.Instance.RCDSort
            cboxRCDStock.SelectedIndex = Settings.Instance.RCDStock

            cboxRDVDCnt.SelectedIndex = Settings.Instance.RDVDCnt
            cboxRDVDSort.SelectedIndex = Settings.Instance.RDVDSort
            cboxRDVDStock.SelectedIndex = Settings.Instance.RDVDStock

            cboxRGameCnt.SelectedIndex = Settings.Instance.RGameCnt
            cboxRGameSort.SelectedIndex = Settings.Instance.RGameSort
            cboxRGameStock.SelectedIndex = Settings.Instance.RGameStock

            cboxRSoftCnt.SelectedIndex = Settings.Instance.RSoftCnt
            cboxRSoftSort.SelectedIndex = Settings.Instance.RSoftSort
            cboxRSoftStock.SelectedIndex = Settings.Instance.RSoftStock

            ' Both flags are restored separately rather than one being derived from the other,
            ' matching how the save handler stores them.
            rbtnRRankGenre.Checked = Settings.Instance.RakuRankGenre
            rbtnRRankAgeSex.Checked = Settings.Instance.RakuRankAgeSex
            cboxRRankAge.SelectedIndex = Settings.Instance.RakuRankTargetAge
            cboxRRankSex.SelectedIndex = Settings.Instance.RakuRankTargetSex

            cboxRTravelRadius.SelectedIndex = Settings.Instance.RakuTraRadius
            cboxRTravelMaxCharge.SelectedIndex = Settings.Instance.RakuTraMaxCharge
            cboxRTravelMinChg.SelectedIndex = Settings.Instance.RakuTraMinCharge
            cboxRTravelRoomNum.SelectedIndex = Settings.Instance.RakuTraRoomNum
        Catch ex As Exception
            ' One Try covers every assignment, so the first failure stops the restore there and
            ' later controls keep their designer defaults.
            MessageBox.Show(ex.Message, "設定復元エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            With Settings.Instance

                ' A combo box with nothing selected gives -1; that value is saved as is, and
                ' assigning it back on load simply leaves the box unselected.
                .RakuHits = cboxRakuHits.SelectedIndex
                .RakuSort = cboxRakuSort.SelectedIndex
                .AmaCond = cboxAmaCond.SelectedIndex
                .AmaHits = cboxAmaItemCnt.SelectedIndex
                .RBooksCnt = cboxRBooksCnt.SelectedIndex
                .RBooksSize = cboxRBooksSize.SelectedIndex
                .RBooksSort = cboxRBooksSort.SelectedIndex
                .RBooksStock = cboxRBooksStock.SelectedIndex
                .RCDCnt = cboxRCDCnt.SelectedIndex
                .RCDSort = cboxRCDSort.SelectedIndex
                .RCDStock = cboxRCDStock.SelectedIndex
                .RDVDCnt = cboxRDVDCnt.SelectedIndex
                .RDVDSort = cboxRDVDSort.SelectedIndex
                .RDVDStock = cboxRDVDStock.SelectedIndex
                .RGameCnt = cboxRGameCnt.SelectedIndex
                .RGameSort = cboxRGameSort.SelectedIndex
                .RGameStock = cboxRGameStock.SelectedIndex
                .RSoftCnt = cboxRSoftCnt.SelectedIndex
                .RSoftSort = cboxRSoftSort.SelectedIndex
                .RSoftStock = cboxRSoftStock.SelectedIndex

                .RakuRankGenre = rbtnRRankGenre.Checked
                .RakuRankAgeSex = rbtnRRankAgeSex.Checked
                .RakuRankTargetAge = cboxRRankAge.SelectedIndex
                .RakuRankTargetSex = cboxRRankSex.SelectedIndex

                .RakuTraRadius = cboxRTravelRadius.SelectedIndex
                .RakuTraMaxCharge = cboxRTravelMaxCharge.SelectedIndex
                .RakuTraMinCharge = cboxRTravelMinChg.SelectedIndex
                .RakuTraRoomNum = cboxRTravelRoomNum.SelectedIndex

            End With

            ' The file is written only after every field has been copied, and the form stays open
            ' after saving.
            Call Settings.SaveToBinaryFile()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "アプリケーション設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing without saving leaves Settings.Instance and the file holding the values from the
        ' last save or load.
        Me.Close()
    End Sub
End Class

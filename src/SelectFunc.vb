''' <summary>
''' A three-option radio-button dialog whose result the caller reads from selectFlg after it closes.
''' Load resets the flag and clears every selection, and FormClosing hides all three buttons, so the
''' caller must set Visible on the wanted options before each showing.
''' </summary>
Public Class SelectFunc
    Public selectFlg As Boolean = False

    Private Sub CheckMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        selectFlg = False
        If rbtn1.Checked Then
            rbtn1.Checked = False
        End If
        If rbtn2.Checked Then
            rbtn2.Checked = False
        End If
        If rbtn3.Checked Then
            rbtn3.Checked = False
        End If
    End Sub

    Private Sub CheckMessage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If rbtn1.Visible Then
            rbtn1.Visible = False
        End If
        If rbtn2.Visible Then
            rbtn2.Visible = False
        End If
        If rbtn3.Visible Then
            rbtn3.Visible = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only this handler sets the flag True, so closing by Cancel or the window's close box
        ' reports no selection.
        selectFlg = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If rbtn1.Checked Then
            rbtn1.Checked = False
        End If
        If rbtn2.Checked Then
            rbtn2.Checked = False
        End If
        If rbtn3.Checked Then
            rbtn3.Checked = False
        End If
        selectFlg = False
        Me.Close()
    End Sub
End Class

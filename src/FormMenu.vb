''' <summary>
''' Each direction button builds a new angle form and hands it to ShowAngleForm. That routine first
''' copies the check box into the shared English flag, so the flag is set before the form appears.
''' It then blocks while the form is open modally and disposes it once it closes.
''' </summary>
Public Class FormMenu
    '選んだ言語で方向のフォームを開き、閉じるとメニューに戻る
    Private Sub ShowAngleForm(ByVal frm As Form)
        English = chkEnglish.Checked
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnLU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLU.Click
        ShowAngleForm(New FormAngleLU)
    End Sub

    Private Sub btnRU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRU.Click
        ShowAngleForm(New FormAngleRU)
    End Sub

    Private Sub btnLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLD.Click
        ShowAngleForm(New FormAngleLD)
    End Sub

    Private Sub btnRD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRD.Click
        ShowAngleForm(New FormAngleRD)
    End Sub
End Class

''' <summary>
''' A dialog that simply closes itself when its button is clicked.
''' </summary>
Public Class Frm_VerInfo

    ''' <summary>
    ''' 閉じるボタン
    ''' </summary>
    Private Sub Btn_VerInfo_Click(sender As Object, e As EventArgs) Handles Btn_VerInfo.Click
        Me.Close()
    End Sub
End Class

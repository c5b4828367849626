' Keeps a table of saved results, adding one row per click of the add button from values currently
' shown on the main form. Rows can be deleted by selection or all at once, and only the comment
' column turns the input method on for typing. Closing the window only hides it, so the rows stay
' for as long as the program runs and reappear when it is shown again.
Imports System.ComponentModel

Public Class Frm_RecordView

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub Frm_RecordView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Column and row sizes are locked so the designed layout cannot be changed by dragging.
        DGV_Record.AllowUserToResizeColumns = False
        DGV_Record.AllowUserToResizeRows = False
        '列ヘッダーのサイズ変更を無効にする
        DGV_Record.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        '行ヘッダーのサイズ変更を無効にする
        DGV_Record.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing

        '数値部分右寄せ
        DGV_Record.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The fixed indexes follow the column order used in Btn_Add_Click: columns 1, 2, 5, 6 and
        ' 7 hold numbers, while the rank and partner text in columns 3 and 4 stay left-aligned.
        DGV_Record.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV_Record.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV_Record.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV_Record.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        '編集不能な列のバックカラー変更(平均値列)
        DGV_Record.Columns(6).DefaultCellStyle.BackColor = Color.PaleGreen

    End Sub

    ''' <summary>
    ''' 履歴追加ボタンクリック
    ''' </summary>
    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click
        ' Each value is copied as displayed text, in grid column order, and the first cell holds a
        ' placeholder comment for the user to overwrite.
        DGV_Record.Rows.Add("ダブルクリックで編集可(最大50文字まで)", _
                            Frm_Main.Lbl_StrikerATK_Sum.Text, _
                            Frm_Main.Lbl_AssistATK_Average.Text, _
                            Frm_Main.Cmb_Rank.Text, _
                            Frm_Main.Cmb_Partner.Text, _
                            Frm_Main.Lbl_Result_Max.Text, _
                            Frm_Main.Lbl_Result_Ave.Text, _
                            Frm_Main.Lbl_Result_Min.Text _
                            )
    End Sub

    ''' <summary>
    ''' 履歴削除ボタンクリック
    ''' </summary>
    Private Sub Btn_Del_Click(sender As Object, e As EventArgs) Handles Btn_Del.Click

        For Each seldata As DataGridViewRow In DGV_Record.SelectedRows
            ' The uncommitted new row cannot be removed, so it is skipped if it is selected.
            If Not seldata.IsNewRow Then
                '選択行を削除
                DGV_Record.Rows.Remove(seldata)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 全履歴削除ボタンクリック
    ''' </summary>
    Private Sub Btn_All_Del_Click(sender As Object, e As EventArgs) Handles Btn_All_Del.Click
        DGV_Record.Rows.Clear()
    End Sub

    ''' <summary>
    ''' セルにFocus開始(IME制御)
    ''' </summary>
    Private Sub DGV_Record_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_Record.CellEnter

        Dim view As DataGridView = CType(sender, DataGridView)
        ' Columns are matched by header text rather than index, so renaming the header changes
        ' which cells get the input method.
        Dim head As String = view.Columns(e.ColumnIndex).HeaderText

        If "コメント".Equals(head) Then
            DGV_Record.ImeMode = ImeMode.On
        Else
            DGV_Record.ImeMode = ImeMode.Disable
        End If
    End Sub

    ''' <summary>
    ''' フォームを閉じようとした場合
    ''' </summary>
    Private Sub Frm_RecordView_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close keeps this instance and its rows alive for the next time it is
        ' shown.
        e.Cancel = True
        Me.Hide()
    End Sub

End Class

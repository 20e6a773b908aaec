' A four-operation calculator form where the combo box picks the operation and each change to the
' operation or to either input recomputes the result. The operation is matched by exact item text,
' so the strings added at load, the label switch and the calculation must stay identical.
Namespace combobox
Public Class Form1
    Private Sub tinh(sender As Object, e As EventArgs) Handles txtso1.TextChanged
        Dim so1, so2, kq As Double
        ' Val reads the leading number and gives 0 for empty or non-numeric text, so a blank box
        ' counts as zero.
        so1 = Val(txtso1.Text)
        so2 = Val(txtso2.Text)
        If Me.cbb.Text = "Phép cộng" Then kq = so1 + so2
        If Me.cbb.Text = "Phép Trừ" Then kq = so1 - so2
        If Me.cbb.Text = "Phép Nhân" Then kq = so1 * so2
        ' Double division by zero gives infinity, or NaN for 0 / 0, instead of raising an error.
        If Me.cbb.Text = "Phép Chia" Then kq = so1 / so2
        txtkq.Text = kq
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With cbb.Items
            .Add("Phép cộng")
            .Add("Phép Trừ")
            .Add("Phép Nhân")
            .Add("Phép Chia")
        End With
        cbb.Text = "Phép cộng"
    End Sub

    Private Sub cbb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb.SelectedIndexChanged
        If Me.cbb.Text = "Phép cộng" Then
            btnso1.Text = "Số hạng 1"
            btnso2.Text = "Số hạng 2"
            btnkq.Text = "TỔNG"
        End If

        If Me.cbb.Text = "Phép Trừ" Then
            btnso1.Text = "Số bị trừ"
            btnso2.Text = "Số trừ"
            btnkq.Text = "HIỆU"
        End If
        If Me.cbb.Text = "Phép Nhân" Then
            btnso1.Text = "Thừa số 1"
            btnso2.Text = "Thừa số 2"
            btnkq.Text = "TÍCH"
        End If
        If Me.cbb.Text = "Phép Chia" Then
            btnso1.Text = "Số bị chia"
            btnso2.Text = "Số chia"
            btnkq.Text = "THƯƠNG"
        End If
        ' Recomputes so the result follows the new operation without retyping the inputs.
        tinh(sender, e)
    End Sub

    Private Sub txtso1_TextChanged(sender As Object, e As EventArgs) Handles txtso1.TextChanged
        tinh(sender, e)
    End Sub

    Private Sub txtso2_TextChanged(sender As Object, e As EventArgs) Handles txtso2.TextChanged
        txtso1_TextChanged(sender, e)
    End Sub
End Class
End Namespace

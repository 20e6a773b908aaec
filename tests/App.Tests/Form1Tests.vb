Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests

    ' Shows the program's form so that its Load fills the operations, then picks one and types both numbers.
    Private Shared Function Calculate(operation As String, first As String, second As String) As Form
        Dim form As New combobox.Form1()
        form.Show()
        ' Controls returns a plain Control, so the cast is needed to reach SelectedItem, and the
        ' string must match a loaded item exactly, case included.
        CType(form.Controls("cbb"), System.Windows.Forms.ComboBox).SelectedItem = operation
        form.Controls("txtso1").Text = first
        form.Controls("txtso2").Text = second
        ' The caller owns the shown form and disposes it through Using.
        Return form
    End Function

    <Fact>
    Public Sub ResultAndCaptionsFollowTheChosenOperation()
        ' Subtraction of 7 and 2 should give 5 and relabel all three captions.
        Using form = Calculate("Phép Trừ", "7", "2")
            Assert.Equal("5", form.Controls("txtkq").Text)
            Assert.Equal("Số bị trừ", form.Controls("btnso1").Text)
            Assert.Equal("Số trừ", form.Controls("btnso2").Text)
            Assert.Equal("HIỆU", form.Controls("btnkq").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumbersAreReadByValAndDivisionByZeroGivesInfinity()
        ' The leading digits of "12abc" count as 12 and the empty text as 0, so 12 + 0 gives 12.
        Using form = Calculate("Phép cộng", "12abc", "")
            Assert.Equal("12", form.Controls("txtkq").Text)
        End Using
        ' Dividing 1 by 0 must show Infinity rather than raise an error.
        Using form = Calculate("Phép Chia", "1", "0")
            Assert.Equal("Infinity", form.Controls("txtkq").Text)
        End Using
    End Sub
End Class

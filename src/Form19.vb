''' <summary>
''' Fills all twenty ingredient combo boxes from two data files at load. Records in Form21.TextBox2
''' which box the user last entered. Button1 then opens Form21.
''' </summary>
Public Class Form19

    '原材料 1 から 20 の欄に、原材料と自家製原材料の名前を読み込む
    Private Sub Form19_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Names from 原材料.txt come first, then those from 自家製原材料.txt, with duplicates kept.
        Dim names() As String = ReadNames("原材料.txt").Concat(ReadNames("自家製原材料.txt")).ToArray()
        For n As Integer = 1 To 20
            ' Controls(name) looks only at direct children, so each box must sit directly on the
            ' form.
            CType(Controls("ComboBox" & n), ComboBox).Items.AddRange(names)
        Next
    End Sub

    '入った欄の番号を Form21 に渡す ("39" が ComboBox1、"58" が ComboBox20)
    Private Sub ComboBox_Enter(sender As Object, e As EventArgs) Handles ComboBox1.Enter, ComboBox2.Enter,
        ComboBox3.Enter, ComboBox4.Enter, ComboBox5.Enter, ComboBox6.Enter, ComboBox7.Enter, ComboBox8.Enter,
        ComboBox9.Enter, ComboBox10.Enter, ComboBox11.Enter, ComboBox12.Enter, ComboBox13.Enter, ComboBox14.Enter,
        ComboBox15.Enter, ComboBox16.Enter, ComboBox17.Enter, ComboBox18.Enter, ComboBox19.Enter, ComboBox20.Enter
        ' Substring(8) drops "ComboBox", so ComboBox12 gives 38 + 12 = "50".
        Form21.TextBox2.Text = CStr(38 + CInt(CType(sender, ComboBox).Name.Substring(8)))
    End Sub

    '検索ボタン
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form21.Show()
    End Sub
End Class

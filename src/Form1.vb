''' <summary>
''' Loads the names in 自家製原材料.txt into ListBox2 when the form loads, and Button1 shows Form19.
''' </summary>
Public Class Form1

    '自家製原材料の一覧を読み込む
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox2.Items.AddRange(ReadNames("自家製原材料.txt"))
    End Sub

    '原材料の入力画面を開く
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form19.Show()
    End Sub
End Class

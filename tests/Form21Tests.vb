''' <summary>
''' Drives Form21 through its controls, each test on a fresh UI thread via Ui.Run. Open seeds
''' Form19's ComboBox1 and ComboBox3 with a fixed name list. Keyword search (TextBox1, Button1) asks
''' about each match in message boxes and fills the Form19 box numbered by TextBox2. List search
''' (TextBox3, Button2) fills TreeView1, and choosing a node there updates Form19 or Form1. The last
''' test runs the whole flow from Form1 with the real data files.
''' </summary>
Public Class Form21Tests

    ''' <summary>
    ''' Half-width katakana and variant kanji (邊, 邉, 齋, 樂) let the searches check width and variant
    ''' matching.
    ''' </summary>
    Private Shared ReadOnly Names As String() =
        {"小麦粉", "グラニュー糖", "ﾁｮｺﾚｰﾄｿｰｽ", "渡邊農園の卵", "渡邉商店の塩", "齋藤牧場のバター", "樂焼の器"}

    '原材料の欄を用意して Form21 を開きます。
    Private Shared Function Open() As Form21
        ' Only ComboBox1 and ComboBox3 are seeded; a test that targets another box adds the names
        ' itself.
        Program.Forms.Form19.ComboBox1.Items.AddRange(Names)
        Program.Forms.Form19.ComboBox3.Items.AddRange(Names)
        Program.Forms.Form21.Show()
        Return Program.Forms.Form21
    End Function

    <Fact>
    Public Sub KeywordSearchAsksThenFillsTheSlotThatTextBox2Names()
        Ui.Run(
            Sub()
                Dim search = Open()
                ' "41" targets ComboBox3, since 41 − 38 = 3 in Form19's numbering.
                search.TextBox2.Text = "41"

                search.TextBox1.Text = "渡辺"
                ' Answers No to the first match and Yes to the second, so only the second name is
                ' placed and ComboBox1 stays empty.
                Dim shown = Ui.Answer(AddressOf search.Button1.PerformClick, DialogResult.No, DialogResult.Yes)
                Assert.Equal(2, shown.Count)
                Assert.StartsWith("[渡邊農園の卵]が見つかりました。", shown(0))
                Assert.StartsWith("[渡邉商店の塩]が見つかりました。", shown(1))
                Assert.Equal("渡邉商店の塩", Program.Forms.Form19.ComboBox3.SelectedItem)
                Assert.Null(Program.Forms.Form19.ComboBox1.SelectedItem)

                ' Clears the selection so that the Cancel check further down proves Cancel placed
                ' nothing.
                Program.Forms.Form19.ComboBox3.SelectedIndex = -1
                search.TextBox1.Text = "チーズ"
                Assert.Equal({"見つかりませんでした。"}, Ui.Answer(AddressOf search.Button1.PerformClick, DialogResult.OK))
                search.TextBox1.Text = "齊藤"
                ' 齊藤 still finds 齋藤; after declining that single match, the second box is the same
                ' not-found message a failed search shows.
                shown = Ui.Answer(AddressOf search.Button1.PerformClick, DialogResult.No, DialogResult.OK)
                Assert.Equal("見つかりませんでした。", shown(1))
                search.TextBox1.Text = "ﾁｮｺ"
                ' Cancel on the first prompt ends the search: exactly one box appears and nothing
                ' is selected.
                Assert.Single(Ui.Answer(AddressOf search.Button1.PerformClick, DialogResult.Cancel))
                Assert.Null(Program.Forms.Form19.ComboBox3.SelectedItem)

                search.TextBox1.Text = ""
                Assert.Equal({"検索用の文字列を入力して下さい。"}, Ui.Answer(AddressOf search.Button1.PerformClick, DialogResult.OK))
            End Sub)
    End Sub

    <Fact>
    Public Sub ListSearchListsEveryMatchWithWidthAndVariantKanjiFolded()
        Ui.Run(
            Sub()
                Dim search = Open()
                ' Helper: sets the keyword, runs the list search and returns the node texts in
                ' order.
                Dim find = Function(keyword As String)
                               search.TextBox3.Text = keyword
                               search.Button2.PerformClick()
                               Return Ui.Texts(search.TreeView1.Nodes)
                           End Function

                ' Half-width input matches a full-width name, and the next line checks the
                ' reverse.
                Assert.Equal({"グラニュー糖"}, find("ｸﾞﾗﾆｭｰ"))
                Assert.Equal({"ﾁｮｺﾚｰﾄｿｰｽ"}, find("チョコ"))
                ' 渡邉 matches both the 邊 and the 邉 spelling, listed in Names order.
                Assert.Equal({"渡邊農園の卵", "渡邉商店の塩"}, find("渡邉"))
                Assert.Equal({"齋藤牧場のバター"}, find("斎藤"))
                Assert.Equal({"樂焼の器"}, find("楽"))
                ' With no match, the tree shows one node holding the message rather than staying
                ' empty.
                Assert.Equal({"該当するデータがありません。"}, find("チーズ"))

                search.TextBox3.Text = ""
                Assert.Equal({"検索用の文字列を入力して下さい。"}, Ui.Answer(AddressOf search.Button2.PerformClick, DialogResult.OK))
                ' The previous search left a node in the tree, so this checks that an empty
                ' keyword clears it.
                Assert.Empty(search.TreeView1.Nodes)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAListedNamePutsItIntoTheSlotThatTextBox2Names()
        Ui.Run(
            Sub()
                Dim search = Open()
                search.TextBox3.Text = "渡辺"
                search.Button2.PerformClick()
                ' ComboBox20 is filled here because Open seeds only boxes 1 and 3, and "58" = 38 +
                ' 20.
                Program.Forms.Form19.ComboBox20.Items.AddRange(Names)
                search.TextBox2.Text = "58"
                ' Nodes(1) is 渡邉商店の塩, the second 渡 match.
                Ui.DoubleClick(search.TreeView1, search.TreeView1.Nodes(1))
                Assert.Equal("渡邉商店の塩", Program.Forms.Form19.ComboBox20.SelectedItem)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAListedNameSelectsItInForm1ListBox2()
        Ui.Run(
            Sub()
                Dim search = Open()
                Program.Forms.Form1.ListBox2.Items.AddRange({"カスタードクリーム", "ﾁｮｺﾚｰﾄｿｰｽ"})
                search.TextBox3.Text = "ソース"
                search.Button2.PerformClick()
                search.TreeView1.SelectedNode = search.TreeView1.Nodes(0)
                ' ソース finds ﾁｮｺﾚｰﾄｿｰｽ, and the same text is selected in Form1.ListBox2.
                Assert.Equal("ﾁｮｺﾚｰﾄｿｰｽ", Program.Forms.Form1.ListBox2.SelectedItem)

                search.TextBox3.Text = "小麦"
                search.Button2.PerformClick()
                search.TreeView1.SelectedNode = search.TreeView1.Nodes(0)
                ' A name missing from ListBox2 leaves it with no selection, dropping the earlier
                ' one.
                Assert.Equal(-1, Program.Forms.Form1.ListBox2.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form1OpensForm19AndASearchFillsTheSlotLastEntered()
        Ui.Run(
            Sub()
                Dim main = Program.Forms.Form1
                main.Show()
                Dim jikaGen = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "自家製原材料.txt"))
                ' Form1 must show the file's lines unchanged and in order.
                Assert.Equal(jikaGen, main.ListBox2.Items.Cast(Of String))

                main.Button1.PerformClick()
                Dim entry = Program.Forms.Form19
                Assert.True(entry.Visible)
                Dim genryo = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "原材料.txt"))
                Assert.Equal(genryo.Concat(jikaGen), entry.ComboBox5.Items.Cast(Of String))

                ' Selecting raises Enter, so TextBox2 becomes "43" (38 + 5) before the search
                ' opens.
                entry.ComboBox5.Select()
                entry.Button1.PerformClick()
                Dim search = Program.Forms.Form21
                Assert.True(search.Visible)
                ' Assumes 自家製原材料.txt is not empty; its first name must come back as the first
                ' node.
                search.TextBox3.Text = jikaGen(0)
                search.Button2.PerformClick()
                Ui.DoubleClick(search.TreeView1, search.TreeView1.Nodes(0))
                Assert.Equal(jikaGen(0), entry.ComboBox5.SelectedItem)
            End Sub)
    End Sub
End Class

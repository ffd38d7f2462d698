' Searches the names held in Form19's combo boxes and writes the chosen name back into one of
' them, or selects it on Form1. Both search buttons pass the typed text and each candidate through
' fKanaHan2Zen and the same kanji folding. They then run a culture-aware partial match that
' ignores case, width, kana type, diacritics and symbols. Button1 steps through ComboBox1's items
' one dialog at a time, while Button2 lists every match from ComboBox3 in TreeView1, where a
' double-click fills the target box and a selection drives Form1.ListBox2. TextBox2 must hold "39"
' to "58" to choose which of Form19's ComboBox1 to ComboBox20 receives the name.
Option Strict On

Public Class Form21

    '半角カタカナを全角に変換する
    Private Function fKanaHan2Zen(myString As String) As String
        ' ORG collects the result, and dakuon buffers the current run of consecutive half-width
        ' kana until a non-kana character or the end of the string flushes it.
        Dim ORG As String = ""
        Dim TEMP As String = ""
        Dim AnsiCode As Integer = 0
        Dim dakuon As String = ""

        ' This is a quick pre-check: with the default binary Option Compare, the range covers the
        ' half-width katakana block by character code. A string without any such character,
        ' including an empty one, comes back unchanged.
        If myString Like "*[｡-ﾟ]*" Then
            For i As Integer = 0 To myString.Length - 1
                TEMP = myString(i)
                ' Asc gives the code in the system ANSI code page. Under the Japanese code page,
                ' half-width katakana and their voiced-sound marks fall in 161 to 223, which is
                ' why that range is tested here.
                AnsiCode = Asc(TEMP)
                ' Whole runs are widened at once rather than one character at a time, so a voiced
                ' mark reaches StrConv together with the kana before it. For example, "ｶﾞ" becomes
                ' one wide "ガ" rather than a kana plus a separate mark.
                If AnsiCode >= 161 AndAlso AnsiCode <= 223 Then
                    dakuon += TEMP
                Else
                    If dakuon.Length > 0 Then
                        ' A non-kana character ends the run, so the buffered kana are widened and
                        ' appended before that character, which keeps the original order.
                        ORG &= StrConv(dakuon, VbStrConv.Wide)
                        dakuon = ""
                    End If
                    ' Characters outside the kana range, such as ASCII or kanji, are copied as
                    ' they are.
                    ORG &= TEMP
                End If
            Next
            ' This flushes a run that reaches the end of the string. Without it, trailing kana
            ' such as the "ﾄｳ" in "ｻﾄｳ" would be lost.
            If dakuon.Length > 0 Then
                ORG &= StrConv(dakuon, VbStrConv.Wide)
            End If
        Else
            Return myString
        End If

        Return ORG
    End Function
    '検索ボタン　
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        '部分一致
        Dim ci As System.Globalization.CompareInfo =
            System.Globalization.CultureInfo.CurrentCulture.CompareInfo
        ' The search text is widened and its variant kanji are folded to one form (斎/齋/齊 to 斉, 樂
        ' to 楽, 邊/邉 to 辺). Each candidate below gets the identical folding, so a search for "齋"
        ' and an item "斎藤" both contain 斉 and match.
        Dim 照合元 As String = ""
        Dim 検索用の元文字列 As String = ""

        検索用の元文字列 = fKanaHan2Zen(TextBox1.Text)
        検索用の元文字列 = 検索用の元文字列.Replace("斎", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("齋", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("齊", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("樂", "楽")
        検索用の元文字列 = 検索用の元文字列.Replace("邊", "辺")
        検索用の元文字列 = 検索用の元文字列.Replace("邉", "辺")

        Dim Counter As Integer = 0
        Dim 原材料名 As String = ""
        Dim 見つかった As String = ""

        ' Only an exactly empty box is refused. Text made only of spaces passes this test and goes
        ' on to the search.
        If TextBox1.Text = "" Then
            MsgBox("検索用の文字列を入力して下さい。", MsgBoxStyle.Information, "お知らせ")
            Exit Sub
        End If

        ' Counter holds the total item count, so a No answer can be recognised as coming on the
        ' last item.
        For Each 原材料名 In Form19.ComboBox1.Items
            Counter += 1
        Next
        ' Counter2 is the 1-based position of the current item, raised before the match test so
        ' that it equals Counter on the final item.
        Dim Counter2 As Integer = 0
        For Each 原材料名 In Form19.ComboBox1.Items

            '頭を全角統一にして検索
            照合元 = fKanaHan2Zen(原材料名)
            照合元 = 照合元.Replace("斎", "斉")
            照合元 = 照合元.Replace("齋", "斉")
            照合元 = 照合元.Replace("齊", "斉")
            照合元 = 照合元.Replace("樂", "楽")
            照合元 = 照合元.Replace("邊", "辺")
            照合元 = 照合元.Replace("邉", "辺")


            Counter2 += 1
            ' Reset on every item. A match answered No or Cancel either leaves the sub or moves
            ' on, so after the loop this is "yes" only when the user pressed Yes, and
            ' 原材料名 then holds that item.
            見つかった = ""
            ' The partial match ignores case, width, hiragana versus katakana, diacritics and
            ' symbols. For example, a search for "さいとう" finds an item containing "サイトウ", and a
            ' search for "ABC" finds "ａｂｃ".
            If ci.IndexOf(照合元, 検索用の元文字列,
                       System.Globalization.CompareOptions.IgnoreCase Or
                       System.Globalization.CompareOptions.IgnoreNonSpace Or
                       System.Globalization.CompareOptions.IgnoreSymbols Or
                       System.Globalization.CompareOptions.IgnoreKanaType Or
                       System.Globalization.CompareOptions.IgnoreWidth) <> -1 Then
                '「見つかりました」というダイアログを表示する
                見つかった = "yes"

                ' Each match asks separately: Yes accepts this item, No continues to later items,
                ' and Cancel or closing the dialog stops the search.
                Dim msgResult As MsgBoxResult = MsgBox("[" & 原材料名 & "]が見つかりました。この原材料を入力しますか？" & vbCrLf & vbCrLf &
                       "[" & 原材料名 & "]を入力する場合は[はい]をクリックしてください。" & vbCrLf &
                       "次の原材料を検索する場合は[いいえ]をクリックしてください。" & vbCrLf &
                       "検索を中止する場合は[キャンセルをクリックしてください。",
                       MsgBoxStyle.YesNoCancel, "検索結果")

                ' Exit For leaves 原材料名 on the accepted item for the assignment below.
                If msgResult = MsgBoxResult.Yes Then
                    Exit For

                ElseIf msgResult = MsgBoxResult.No Then
                    ' With 5 items, a No on the 5th gives Counter2 = 5 = Counter, so "not found"
                    ' is shown here. If No is pressed on an earlier match and nothing later
                    ' matches, the loop ends with 見つかった empty and the checks below report it.
                    If Counter = Counter2 Then
                        MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                        Exit Sub
                    Else
                        Continue For
                    End If
                Else
                    ' Cancel leaves the sub before any combo box is changed.
                    Exit Sub
                End If
            End If
        Next

        ' TextBox2 chooses the target: "39" maps to ComboBox1, and each following number maps to
        ' the next box, up to "58" for ComboBox20. The name assigned is the one found in
        ' ComboBox1's list, whatever box is the target.
        If TextBox2.Text = "39" Then
            If 見つかった = "yes" Then
                Form19.ComboBox1.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "40" Then
            If 見つかった = "yes" Then
                Form19.ComboBox2.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "41" Then
            If 見つかった = "yes" Then
                Form19.ComboBox3.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "42" Then
            If 見つかった = "yes" Then
                Form19.ComboBox4.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "43" Then
            If 見つかった = "yes" Then
                Form19.ComboBox5.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "44" Then
            If 見つかった = "yes" Then
                Form19.ComboBox6.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "45" Then
            If 見つかった = "yes" Then
                Form19.ComboBox7.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "46" Then
            If 見つかった = "yes" Then
                Form19.ComboBox8.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "47" Then
            If 見つかった = "yes" Then
                Form19.ComboBox9.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "48" Then
            If 見つかった = "yes" Then
                Form19.ComboBox10.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "49" Then
            If 見つかった = "yes" Then
                Form19.ComboBox11.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "50" Then
            If 見つかった = "yes" Then
                Form19.ComboBox12.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "51" Then
            If 見つかった = "yes" Then
                Form19.ComboBox13.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "52" Then
            If 見つかった = "yes" Then
                Form19.ComboBox14.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "53" Then
            If 見つかった = "yes" Then
                Form19.ComboBox15.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "54" Then
            If 見つかった = "yes" Then
                Form19.ComboBox16.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "55" Then
            If 見つかった = "yes" Then
                Form19.ComboBox17.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "56" Then
            If 見つかった = "yes" Then
                Form19.ComboBox18.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        If TextBox2.Text = "57" Then
            If 見つかった = "yes" Then
                Form19.ComboBox19.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

        ' Only one of these checks can succeed. Any TextBox2 value outside "39" to "58" passes
        ' through all of them, and the click then ends with no selection and no message.
        If TextBox2.Text = "58" Then
            If 見つかった = "yes" Then
                Form19.ComboBox20.SelectedItem = 原材料名
            Else
                MsgBox("見つかりませんでした。", MsgBoxStyle.Information, "お知らせ")
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lists every match at once, instead of asking about each match in a dialog as Button1 does.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ci As System.Globalization.CompareInfo =
             System.Globalization.CultureInfo.CurrentCulture.CompareInfo
        Dim 照合元 As String = ""
        Dim 検索用の元文字列 As String = ""

        ' The tree is cleared before the empty-input check, so a blank search also wipes the
        ' earlier results.
        TreeView1.Nodes.Clear()

        If TextBox3.Text = "" Then
            MsgBox("検索用の文字列を入力して下さい。", MsgBoxStyle.Information, "お知らせ")
            Exit Sub
        End If

        検索用の元文字列 = fKanaHan2Zen(TextBox3.Text)
        検索用の元文字列 = 検索用の元文字列.Replace("樂", "楽")
        検索用の元文字列 = 検索用の元文字列.Replace("齊", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("斎", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("齋", "斉")
        検索用の元文字列 = 検索用の元文字列.Replace("邊", "辺")
        検索用の元文字列 = 検索用の元文字列.Replace("邉", "辺")

        Dim 見つかった As String = ""
        Dim 原材料名 As String = ""

        ' This search reads ComboBox3's items, whereas Button1 reads ComboBox1's items.
        For Each 原材料名 In Form19.ComboBox3.Items
            '頭を全角統一にして検索
            照合元 = fKanaHan2Zen(原材料名)
            照合元 = 照合元.Replace("樂", "楽")
            照合元 = 照合元.Replace("齊", "斉")
            照合元 = 照合元.Replace("斎", "斉")
            照合元 = 照合元.Replace("齋", "斉")
            照合元 = 照合元.Replace("邊", "辺")
            照合元 = 照合元.Replace("邉", "辺")
            '部分一致検索
            If ci.IndexOf(照合元, 検索用の元文字列,
                       System.Globalization.CompareOptions.IgnoreCase Or
                       System.Globalization.CompareOptions.IgnoreNonSpace Or
                       System.Globalization.CompareOptions.IgnoreSymbols Or
                       System.Globalization.CompareOptions.IgnoreKanaType Or
                       System.Globalization.CompareOptions.IgnoreWidth) <> -1 Then
                ' Each match becomes a root node whose text is the original item string, not the
                ' normalized one. The double-click and selection handlers below use that text to
                ' find the item again.
                TreeView1.Nodes.Add(原材料名)
                見つかった = "yes"
            End If
        Next

        ' When nothing matches, a single placeholder node is added, so the tree never stays empty
        ' after a non-blank search.
        If 見つかった = "" Then
            TreeView1.Nodes.Add("該当するデータがありません。")
        End If

    End Sub


    Private Sub TreeView1_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        Try
            ' The same TextBox2 mapping as in Button1 applies here: "39" to "58" select ComboBox1
            ' to ComboBox20, and any other value changes nothing.
            If TextBox2.Text = "39" Then
                Form19.ComboBox1.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "40" Then
                Form19.ComboBox2.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "41" Then
                Form19.ComboBox3.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "42" Then
                Form19.ComboBox4.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "43" Then
                Form19.ComboBox5.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "44" Then
                Form19.ComboBox6.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "45" Then
                Form19.ComboBox7.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "46" Then
                Form19.ComboBox8.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "47" Then
                Form19.ComboBox9.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "48" Then
                Form19.ComboBox10.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "49" Then
                Form19.ComboBox11.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "50" Then
                Form19.ComboBox12.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "51" Then
                Form19.ComboBox13.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "52" Then
                Form19.ComboBox14.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "53" Then
                Form19.ComboBox15.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "54" Then
                Form19.ComboBox16.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "55" Then
                Form19.ComboBox17.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "56" Then
                Form19.ComboBox18.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "57" Then
                Form19.ComboBox19.SelectedItem = TreeView1.SelectedNode.Text
            End If

            If TextBox2.Text = "58" Then
                Form19.ComboBox20.SelectedItem = TreeView1.SelectedNode.Text
            End If

        Catch ex As Exception
            ' Any exception from the assignments is reported here, for example the null reference
            ' raised when SelectedNode is Nothing.
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            ' Both branches perform the same steps, so the result does not depend on the Contains
            ' test.
            If TreeView1.SelectedNode.Text.Contains(JikaGenNameIni) = True Then
                ' The selection is cleared first, so afterwards only the node's item is selected.
                ' If the node text is not in ListBox2, nothing stays selected.
                Form1.ListBox2.SelectedIndex = -1
                Form1.ListBox2.SelectedItem = TreeView1.SelectedNode.Text
            Else
                Form1.ListBox2.SelectedIndex = -1
                Form1.ListBox2.SelectedItem = TreeView1.SelectedNode.Text
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class

'テスト用: フォームを専用のスレッドで動かし、メッセージ ボックスに答えます。
Module Ui

    '本体を新しい STA スレッドで実行します。既定のフォーム インスタンス (My.Forms) はスレッドごとに作られるため、
    'テストごとに新しいフォームになります。
    Sub Run(body As Action)
        ' Exceptions from the worker are captured here and rethrown on the calling thread with
        ' their original stack trace.
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                Finally
                    ' The list is copied first because disposing a form removes it from OpenForms.
                    ' Running this in Finally tears the forms down on their own thread, even after
                    ' a failure.
                    For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        openForm.Dispose()
                    Next
                End Try
            End Sub)
        ' Windows Forms needs an STA thread, and the state must be set before Start.
        worker.SetApartmentState(Threading.ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    'action の中で開いたメッセージ ボックスの文を順に返します。answers を順に押し、尽きたら Cancel を押します。
    Function Answer(action As Action, ParamArray answers As DialogResult()) As List(Of String)
        Dim shown As New List(Of String)
        ' The timer ticks through the modal message box's own message loop, so it can answer boxes
        ' while action is blocked inside one.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
                    shown.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box)))
                    ' After Add, shown.Count is the 1-based box number: with answers {No, Yes},
                    ' box 1 gets No, box 2 Yes, box 3 Cancel.
                    box.DialogResult = If(shown.Count <= answers.Length, answers(shown.Count - 1), DialogResult.Cancel)
                Next
            End Sub
        timer.Start()
        action()
        ' Stops the timer so that later message boxes are left unanswered.
        timer.Dispose()
        Return shown
    End Function

    'TreeView のノードを選び、そのノードのダブルクリックを TreeView 自身のイベントとして起こします。
    Sub DoubleClick(tree As TreeView, node As TreeNode)
        tree.SelectedNode = node
        ' OnNodeMouseDoubleClick is protected, so it is called by reflection to raise
        ' NodeMouseDoubleClick with a two-click left button.
        tree.GetType().GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
    End Sub

    Function Texts(nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function
End Module

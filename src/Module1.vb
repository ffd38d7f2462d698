Module Module1

    '自家製原材料名の設定。Form21 が Contains で読むため Nothing にはしません。
    Public JikaGenNameIni As String = ""

    'プログラムと同じフォルダにあるデータ ファイル (UTF-8、1 行に 1 つの名前) を読みます。
    Public Function ReadNames(fileName As String) As String()
        Return IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fileName))
    End Function
End Module

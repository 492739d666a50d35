' Loads a fish table from fish.csv, next to the executable, into the grid when the form is shown.
' It also totals the fish count and the points, and rows marked x2 count double. Dropped files are
' listed and scanned line by line for a fixed release message. Each fish name found in that
' message marks the matching grid row with a count of 1, then the marked rows are counted and
' their points summed into the text boxes. Reset clears the list and grid and reloads the CSV.
Imports System.IO
Imports System.Text
Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO

Public Class Form1
    ''' <summary>
    ''' Holds the point total of the whole CSV, set by ReadFishData; AddRecords sums into its own
    ''' local of the same name instead.
    ''' </summary>
    Dim TotalPoint As Integer = 0

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        '読み込み
        Call ReadFishData()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ListBox1.Items.Clear()
        ' ReadFishData appends rows, so the grid must be emptied first or every reset would
        ' duplicate the table.
        DataGridView1.Rows.Clear()
        Call ReadFishData()
        tbxCount.Text = ""
        tbxPoint.Text = ""
    End Sub

    Private Sub Form1_DragEnter(sender As Object, e As DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Form1_DragDrop(sender As Object, e As DragEventArgs) Handles MyBase.DragDrop

        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        ' Marks from earlier drops stay in the grid, so AddRecords counts every drop since the
        ' last reset.
        ListBox1.Items.AddRange(files)
        Call AddRecords(files)

    End Sub

    Private Sub DataGridView1_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DataGridView1.SortCompare
        ' Point cells are compared as numbers, so "10" sorts after "5" (10 - 5 = 5, positive)
        ' rather than before it as text would.
        If e.Column.Index = fishPoint.Index Then
            ' fishPoint列をValueを数値に変換してから比較する
            e.SortResult = Val(e.CellValue1) - Val(e.CellValue2)
            e.Handled = True
        End If
    End Sub

    Private Sub ReadFishData()
        ' CSVを読み込みDataGridViewに追加
        Dim assm As System.Reflection.Assembly
        Dim fName As String
        Dim arrFish As New ArrayList

        'アセンブリに関する情報を取得
        assm = System.Reflection.Assembly.GetEntryAssembly()

        fName = IO.Path.GetDirectoryName(assm.Location)
        ' The CSV path is the executable's folder plus fish.csv.
        fName = fName + "\" + "fish.csv"

        ' Code page 932 is the Japanese Shift_JIS encoding.
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fName, System.Text.Encoding.GetEncoding(932))

        MyReader.TextFieldType = FieldType.Delimited
        MyReader.Delimiters = New String() {","}

        MyReader.HasFieldsEnclosedInQuotes = True
        MyReader.TrimWhiteSpace = True

        TotalPoint = 0

        'ファイルが末尾に達するまでループ
        Do While Not MyReader.EndOfData
            'レコードを読み取り、フィールドに分解
            Dim strField As String() = MyReader.ReadFields()
            'ArrayListに追加
            arrFish.Add(strField)

            ' DataGridViewに取得したデータを設定
            DataGridView1.Rows.Add(strField)

            ' ポイント集計
            ' x2でカウント
            If strField.Count > 2 AndAlso strField(2) = "x2" Then
                ' Field 1 is the point value; with "x2" in field 2, a 30-point fish adds 60.
                TotalPoint = TotalPoint + CDbl(strField(1)) * 2
            Else
                TotalPoint = TotalPoint + CDbl(strField(1))
            End If

        Loop
        'ファイルをクローズする  
        MyReader.Close()

        ' Shown as "/N" denominators beside the caught count and points in tbxCount and tbxPoint.
        lbCount.Text = "/" + arrFish.Count.ToString()
        lbPoint.Text = "/" + TotalPoint.ToString()

    End Sub

    Private Sub AddRecords(ByVal filename() As String)
        'html検索して
        'DataGridViewに追加


        For Each fName As String In filename

            Dim text_lines() As String = System.IO.File.ReadAllLines(fName, System.Text.Encoding.GetEncoding("utf-8"))

            ' 文字列を1行ずつ処理する
            For Each line As String In text_lines

                ' The fish name lies between fixed offset 22 and this marker; a marker at index 30
                ' yields an 8-character name.
                Dim intFirst As Integer = line.IndexOf("を1手放しました</FONT><BR>")
                If intFirst <> -1 Then
                    ' 釣れた魚
                    Dim caughtFish As String = line.Substring(22, intFirst - 22)
                    ' 他に釣れた魚
                    For Each row As DataGridViewRow In DataGridView1.Rows
                        ' Every row is checked, so duplicate names in the CSV are all marked.
                        If row.Cells(fishName.Index).Value = caughtFish Then
                            ' 取得
                            row.Cells(fishCount.Index).Value = 1
                        End If
                    Next

                End If

            Next

        Next

        ' 納品数を数える
        Dim count As Integer = 0
        ' Local total, so the CSV-wide total in the field is left unchanged.
        Dim TotalPoint As Integer = 0
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.Cells(fishCount.Index).Value = "1" Then
                count = count + 1

                If row.Cells(fishBonus.Index).Value = "x2" Then
                    ' Bonus rows count double here too, so a 15-point x2 fish adds 30.
                    TotalPoint = TotalPoint + Val(row.Cells(fishPoint.Index).Value * 2)
                Else
                    TotalPoint = TotalPoint + Val(row.Cells(fishPoint.Index).Value)
                End If
            End If
        Next
        tbxCount.Text = count.ToString
        tbxPoint.Text = TotalPoint.ToString

    End Sub

End Class

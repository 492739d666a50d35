''' <summary>
''' Drives Form1 as the user would and checks what its grid, labels and text boxes show. A subclass
''' hands file lists straight to the form's protected OnDragDrop, and WriteLog builds UTF-8 temp
''' logs with one hand-over line per name. Each test uses a freshly shown form, so totals start from
''' the loaded list. The tests cover the starting totals, delivered fish counted once across
''' repeated drops, reset, and numeric sorting of points.
''' </summary>
Public Class Form1Tests

    ' Form1 as the program starts it, with a way to drop files on it as the user does.
    Private Class DropForm
        Inherits Form1

        ''' <summary>
        ''' Both allowed and chosen effects are Copy, with no keys held and position 0,0.
        ''' </summary>
        Public Sub Drop(ParamArray files() As String)
            Dim data As New DataObject(DataFormats.FileDrop, files)
            OnDragDrop(New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        End Sub
    End Class

    Private Shared Function Shown() As DropForm
        Dim form As New DropForm()
        ' Show raises Load, so the grid and labels are filled before any assert.
        form.Show()
        Return form
    End Function

    Private Shared Function WriteLog(ParamArray names() As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        Dim lines As New List(Of String)
        For Each name As String In names
            ' Each line uses the hand-over wording the form looks for, so every name counts as one
            ' delivery.
            lines.Add("<FONT COLOR=""#FFFFFF"">" & name & "を1手放しました</FONT><BR>")
        Next
        IO.File.WriteAllLines(path, lines, Text.Encoding.UTF8)
        Return path
    End Function

    <Fact>
    Public Sub Start_ShowsFishAndPointTotalsFromCsv()
        Using form As DropForm = Shown()
            Assert.Equal(5, form.DataGridView1.Rows.Count)
            Assert.Equal("/5", form.lbCount.Text)
            ' 100 x2 + 15 + 5 + 30 x2 + 2
            Assert.Equal("/282", form.lbPoint.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DroppedLogs_MarkDeliveredFishOnce()
        Using form As DropForm = Shown()
            Dim other As String = IO.Path.GetTempFileName()
            IO.File.WriteAllText(other, "<FONT COLOR=""#FFFFFF"">アジを釣りました</FONT><BR>", Text.Encoding.UTF8)
            Dim log As String = WriteLog("マグロ", "サバ", "クジラ")

            ' The second file's line does not use the hand-over wording, so it should add nothing.
            form.Drop(log, other)
            Assert.Contains(log, form.ListBox1.Items.Cast(Of String)())
            Assert.Equal("2", form.tbxCount.Text)
            Assert.Equal("215", form.tbxPoint.Text)

            ' Dropping the same log again must leave both totals unchanged.
            form.Drop(log)
            Assert.Equal("2", form.tbxCount.Text)
            Assert.Equal("215", form.tbxPoint.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Reset_ClearsDeliveriesAndReloadsListOnce()
        Using form As DropForm = Shown()
            form.Drop(WriteLog("サバ"))
            form.btnReset.PerformClick()
            Assert.Empty(form.ListBox1.Items)
            Assert.Equal("", form.tbxCount.Text)
            Assert.Equal("", form.tbxPoint.Text)
            ' Five rows rather than ten shows the list was reloaded once, not appended.
            Assert.Equal(5, form.DataGridView1.Rows.Count)
            Assert.Equal("/282", form.lbPoint.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SortByPoints_IsNumeric()
        Using form As DropForm = Shown()
            form.DataGridView1.Sort(form.fishPoint, ComponentModel.ListSortDirection.Ascending)
            Dim points = form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(form.fishPoint.Index).Value)
            ' The cells hold strings, so this order (2, 5, 15, 30, 100) differs from text order
            ' (100, 15, 2, 30, 5).
            Assert.Equal(New Object() {"2", "5", "15", "30", "100"}, points.ToArray())

            ' Mono's Sort compares numbers itself; .NET Framework's asks SortCompare, as here.
            Dim args As New DataGridViewSortCompareEventArgs(form.fishPoint, "100", "15", 0, 1)
            ' Reflection raises SortCompare directly. Because 100 exceeds 15 numerically, the
            ' result must be positive, while a string compare would rank "100" first.
            GetType(DataGridView).GetMethod("OnSortCompare", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.DataGridView1, {args})
            Assert.True(args.Handled)
            Assert.True(args.SortResult > 0)
        End Using
    End Sub

End Class

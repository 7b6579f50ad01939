Imports System.IO

''' <summary>
''' The found groups: the list, its size filters, deleting the checked files, checking by paths,
''' and saving or loading a list.
''' </summary>
Public Class Result

    ' Every listed item, shown or filtered out, in the order the groups were listed.
    Private _allItems As New List(Of ListViewItem)

    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        If Not Visible Then Exit Sub

        LoadFormText(Me)
        For Each ch As ColumnHeader In tlv.Columns
            ch.Text = GetWord(ch.Tag)
        Next

        ' lLoad opens Result with an empty finalResult and loadFromMain set: a saved list is read.
        If loadFromMain Then
            loadFromMain = False
            tlv.Items.Clear()
            lSScanned.Text = String.Empty
            lSDone.Text = String.Empty
            Text = GetWord("result_title")
            If ofd.ShowDialog(Me) = DialogResult.OK Then LoadList(ofd.FileName)
        End If

        _allItems = tlv.Items.Cast(Of ListViewItem).ToList
    End Sub

    ''' <summary>
    ''' Reads a list that SaveList wrote into finalResult and lists it as a search does.
    ''' </summary>
    Friend Sub LoadList(fileName As String)
        Dim key As String = String.Empty
        For Each line As String In File.ReadAllLines(fileName)
            If line.Length < 1 Then
                key = String.Empty
            ElseIf key.Length < 1 Then
                key = line
                finalResult.Add(key, New List(Of String))
            Else
                finalResult(key).Add(line)
            End If
        Next

        tlv.Items.Clear()
        Main.ListResult()
        lSFound.Text = Statistics(tlv.Items.Cast(Of ListViewItem))
        lSFiltered.Text = lSFound.Text
    End Sub

    ''' <summary>
    ''' Writes each group of finalResult: its key, a path a line, then a blank line.
    ''' </summary>
    Friend Sub SaveList(fileName As String)
        Using w As New StreamWriter(fileName)
            For Each group As KeyValuePair(Of String, List(Of String)) In finalResult
                w.WriteLine(group.Key)
                For Each s As String In group.Value
                    w.WriteLine(s)
                Next
                w.WriteLine()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The total of the items in lSFound's form: size, files and groups.
    ''' </summary>
    Private Function Statistics(items As IEnumerable(Of ListViewItem)) As String
        Dim size As Long = items.Sum(Function(i) CLng(i.Tag("size")))
        Dim files As Integer = items.Count
        Dim groups As Integer = items.Select(Function(i) i.Tag("key")).Distinct.Count
        Return IntelligentSize(size) & ", " & Format(files, "#,0") & " " & If(files = 1, GetWord("dup_file"), GetWord("dup_files")) &
            ", " & Format(groups, "#,0") & " " & If(groups = 1, GetWord("group"), GetWord("groups"))
    End Function

    Private Sub cbSA_CheckedChanged(sender As Object, e As EventArgs) Handles cbSA.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        For Each cb As CheckBox In {cbSG, cbSH, cbSL, cbSM, cbSS, cbST, cbSE}
            cb.Checked = cbSA.Checked
        Next
    End Sub

    ''' <summary>
    ''' As on Main, cbSA follows the size boxes only when all are off or all are on. The list shows
    ''' the items whose size class is ticked, in the classes ScanFiles uses.
    ''' </summary>
    Private Sub cbSizes_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cbSG.CheckedChanged, cbSH.CheckedChanged, cbSL.CheckedChanged, cbSM.CheckedChanged,
            cbSS.CheckedChanged, cbST.CheckedChanged, cbSE.CheckedChanged

        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim boxes() As CheckBox = {cbSG, cbSH, cbSL, cbSM, cbSS, cbST, cbSE}
        If boxes.All(Function(cb) Not cb.Checked) Then cbSA.Checked = False
        If boxes.All(Function(cb) cb.Checked) Then cbSA.Checked = True
        ' Main resets the boxes before it lists a new search, while Result is hidden.
        If Not Visible Then Exit Sub

        tlv.BeginUpdate()
        tlv.Items.Clear()
        For Each item As ListViewItem In _allItems
            Dim shown As Boolean
            Select Case CLng(item.Tag("size"))
                Case 0 : shown = cbSE.Checked
                Case 1 To 16383 : shown = cbST.Checked
                Case 16384 To 1048575 : shown = cbSS.Checked
                Case 1048576 To 134217727 : shown = cbSM.Checked
                Case 134217728 To 1073741823 : shown = cbSL.Checked
                Case 1073741824 To 4294967295L : shown = cbSH.Checked
                Case Else : shown = cbSG.Checked
            End Select
            If shown Then tlv.Items.Add(item)
        Next
        tlv.EndUpdate()
        lSFiltered.Text = Statistics(tlv.Items.Cast(Of ListViewItem))
    End Sub

    ''' <summary>
    ''' Deletes the checked files and empty folders, after a confirmation, while DelProgress shows
    ''' the progress. What is deleted leaves the list, finalResult and the statistics.
    ''' </summary>
    Private Sub bDelete_Click(sender As Object, e As EventArgs) Handles bDelete.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim checkedItems As List(Of ListViewItem) = _allItems.Where(Function(i) i.Checked).ToList
        If checkedItems.Count < 1 Then Exit Sub
        If MsgBox(GetWord("ask_delete") & vbNewLine & Statistics(checkedItems), MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub

        DelProgress.pbDel.Maximum = checkedItems.Count
        DelProgress.pbDel.Value = 0
        DelProgress.Show(Me)
        For Each item As ListViewItem In checkedItems
            Dim path As String = item.Tag("path")
            DelProgress.lFile.Text = path
            DelProgress.pbDel.Value += 1
            Application.DoEvents()
            If Directory.Exists(path) Then Directory.Delete(path) Else File.Delete(path)
            ' What could not be deleted stays listed.
            If File.Exists(path) OrElse Directory.Exists(path) Then Continue For
            _allItems.Remove(item)
            tlv.Items.Remove(item)
            finalResult(item.Tag("key")).Remove(path)
            If finalResult(item.Tag("key")).Count < 1 Then finalResult.Remove(item.Tag("key"))
        Next
        DelProgress.Hide()

        lSFound.Text = Statistics(_allItems)
        lSFiltered.Text = Statistics(tlv.Items.Cast(Of ListViewItem))
    End Sub

    Private Sub bCheckByPaths_Click(sender As Object, e As EventArgs) Handles bCheckByPaths.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If CheckByPaths.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        ' An item is in a named folder when its path starts with the folder and a separator.
        For Each folder As String In CheckByPaths.tbPaths.Lines
            If folder.Trim.Length < 1 Then Continue For
            Dim prefix As String = folder.Trim.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            For Each item As ListViewItem In _allItems
                If item.Tag("path").ToString.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then item.Checked = True
            Next
        Next
    End Sub

    Private Sub bSave_Click(sender As Object, e As EventArgs) Handles bSave.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If sfd.ShowDialog(Me) = DialogResult.OK Then SaveList(sfd.FileName)
    End Sub

End Class

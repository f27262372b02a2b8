' Saves a ListView's rows to a text file and loads them back, one line per item with column texts
' separated by tabs, using the system default encoding both ways. Saving writes the item text plus
' subitems up to the column count, and reading splits each line back into one subitem per column.
' Saving swallows exceptions and returns False; reading returns False only when the file is
' missing.
Imports System.IO
Imports System.Text

Namespace Zeiterfassung

Module Modul_Listview_io

  Function lvw_SaveData (lvw As ListView, ByVal DataFile As String) As Boolean
    Dim sw As StreamWriter = Nothing
    Dim bRet As Boolean = False

    Try
      Dim iSubItemCount As Integer = lvw.Columns.Count
      Dim sb As New StringBuilder
      With lvw.Items
        For i As Integer = 0 To .Count - 1
          sb.Append(.Item(i).Text)
          For j As Integer = 1 To iSubItemCount - 1
            ' An item with fewer subitems than columns throws here, before the file is opened, so
            ' False is returned and the file stays as it was.
            sb.Append(vbTab & .Item(i).SubItems(j).Text)
          Next
          sb.AppendLine()
        Next
      End With
      sw = New StreamWriter(DataFile, False, System.Text.Encoding.Default)
      sw.Write(sb.ToString())
      sw.Flush()
      bRet = True
    Catch ex As Exception

    Finally
      If Not IsNothing(sw) Then
        sw.Close()
      End If

    End Try

    Return bRet
  End Function





  Function lvw_ReadData(lvw As ListView, ByVal DataFile As String) As Boolean
    Return lvw_ReadData(lvw, DataFile, True)
  End Function

  Function lvw_ReadData(lvw As ListView, ByVal DataFile As String, ByVal AppendData As Boolean) As Boolean
    Dim bRet As Boolean = False
    If File.Exists(DataFile) Then
      ' Splitting on both CR and LF leaves an empty entry between them, which the length check
      ' below skips.
      Dim data As String() = (My.Computer.FileSystem.ReadAllText(DataFile, System.Text.Encoding.Default)).Split(System.Environment.NewLine.ToCharArray)
      Dim iColumns As Integer = lvw.Columns.Count
      lvw.BeginUpdate()
      If Not AppendData Then lvw.Items.Clear()
      For index = 0 To data.Length - 1
        If data(index).Length > 0 Then
          Dim row As String() = data(index).Split(vbTab)
          If row.Length < iColumns Then
            ' Short lines are padded with Nothing, so a two-field line in a four-column view still
            ' gets four slots.
            ReDim Preserve row(iColumns - 1)
          End If
          Dim itm As ListViewItem = lvw.Items.Add(row(0))
          For i As Integer = 1 To iColumns - 1
            itm.SubItems.Add(row(i))
          Next
        End If
      Next
      lvw.EndUpdate()
      bRet = True
    End If
    Return bRet
  End Function

End Module

End Namespace

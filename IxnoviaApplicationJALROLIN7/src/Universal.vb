' Shared helpers for Windows Forms data binding and for small text and file checks.
' GetControlDataProperty finds the data column behind a grid cell, a grid column or a bound
' TextBox, ComboBox or CheckBox; MandateSettings uses it to pick the field to validate. The
' GetGridDataBoundRow overloads turn a grid's current row into its typed DataRow, and
' SelectGridRow builds on them to scroll to and select the row with a given id. The remaining
' functions check whether a file is held by another process and normalise strings for comparison.
Option Compare Text

Imports System.IO
Imports ixnoviaUniversal
Imports ixnoviaUniversal.Reader

Friend Class Universal

    ''' <summary>
    ''' Tries each control type in turn, each in its own Try, so an exception yields "" and the
    ''' later checks still run. Unmatched types and unbound TextBoxes or CheckBoxes give "".
    ''' </summary>
    Friend Shared Function GetControlDataProperty(c As Object) As String
        Dim actValue As String = ""
        Dim done As Boolean = False
        Try
            If TypeOf c Is DataGridViewCell Then
                Dim cell As DataGridViewCell = DirectCast(c, DataGridViewCell)
                actValue = cell.DataGridView.Columns(cell.ColumnIndex).DataPropertyName
                done = True
            End If
        Catch ex As Exception
            actValue = ""
        End Try

        If Not done Then
            Try
                If TypeOf c Is DataGridViewColumn Then
                    actValue = DirectCast(c, DataGridViewColumn).DataPropertyName
                    done = True
                End If
            Catch ex As Exception
                actValue = ""
            End Try
        End If

        If Not done Then
            Try
                If TypeOf c Is TextBox Then
                    Dim tb As TextBox = DirectCast(c, TextBox)
                    Dim bnd As Binding
                    For Each bnd In tb.DataBindings
                        ' Under Option Compare Text, this PropertyName comparison ignores case.
                        If bnd.PropertyName = "Text" Then
                            actValue = bnd.BindingMemberInfo.BindingField
                            done = True
                            Exit For
                        End If
                    Next
                End If
            Catch ex As Exception
                actValue = ""
            End Try
        End If

        If Not done Then
            Try
                If TypeOf c Is ComboBox Then
                    Dim cbb As ComboBox = DirectCast(c, ComboBox)
                    ' Done is set before the binding loop, so even an unbound or failing ComboBox
                    ' ends the search.
                    done = True
                    If cbb.DataBindings IsNot Nothing Then
                        actValue = ""
                        For Each bnd As Binding In cbb.DataBindings
                            If bnd.PropertyName = "SelectedValue" Then
                                actValue = bnd.BindingMemberInfo.BindingField
                                Exit For
                            End If
                        Next
                    End If
                    ' An unbound ComboBox falls back to ValueMember; for example, ValueMember
                    ' "MandateNo" yields "MandateNo".
                    If actValue = "" Then actValue = cbb.ValueMember
                End If
            Catch ex As Exception
                actValue = ""
            End Try
        End If

        If Not done Then
            Try
                If TypeOf c Is CheckBox Then
                    Dim cbx As CheckBox = DirectCast(c, CheckBox)
                    done = True
                    If cbx.DataBindings IsNot Nothing Then
                        actValue = ""
                        For Each bnd As Binding In cbx.DataBindings
                            If bnd.PropertyName = "Checked" Then
                                actValue = bnd.BindingMemberInfo.BindingField
                                Exit For
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                actValue = ""
            End Try
        End If

        Return actValue
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing or empty grid, when there is no current row, or when the
    ''' current row is the new-row placeholder or has no bound item.
    ''' </summary>
    Friend Shared Function GetGridDataBoundRow(Of T As DataRow)(dataGrid As DataGridView) As T
        Dim result As T = Nothing
        Dim canGet As Boolean = True
        Dim gridRow As System.Windows.Forms.DataGridViewRow = Nothing
        If dataGrid Is Nothing OrElse dataGrid.RowCount = 0 Then canGet = False
        If canGet Then
            canGet = False
            If dataGrid.CurrentRow IsNot Nothing Then
                gridRow = dataGrid.CurrentRow
                canGet = True
            End If
        End If
        If canGet AndAlso gridRow.Index < 0 Then canGet = False
        If canGet AndAlso gridRow.IsNewRow Then canGet = False
        If canGet AndAlso gridRow.DataBoundItem Is Nothing Then canGet = False
        If canGet Then
            result = GetGridDataBoundRow(Of T)(gridRow)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Handles both DataRowView items, as from a DataTable or DataView, and direct DataRow items. A
    ''' row whose type does not match T makes the cast throw.
    ''' </summary>
    Friend Shared Function GetGridDataBoundRow(Of T As DataRow)(gridRow As System.Windows.Forms.DataGridViewRow) As T
        Dim result As T = Nothing
        Dim canGet As Boolean = True
        If gridRow Is Nothing Then
            canGet = False
        End If
        If canGet AndAlso gridRow.DataBoundItem Is Nothing Then
            canGet = False
        End If
        If canGet Then
            If TypeOf gridRow.DataBoundItem Is DataRowView Then
                result = DirectCast(DirectCast(gridRow.DataBoundItem, DataRowView).Row, T)
            End If
            If TypeOf gridRow.DataBoundItem Is DataRow Then
                result = CType(gridRow.DataBoundItem, T)
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Does nothing when the current row already has the id. Otherwise it finds the first row whose
    ''' idColumnName cell converts to that id, scrolls it into view and selects it.
    ''' </summary>
    Friend Shared Sub SelectGridRow(Of T As DataRow)(dataGridView As ixnoviaUniversal.DataGridview, idColumnName As String, id As Integer)
        If dataGridView IsNot Nothing AndAlso dataGridView.RowCount <> 0 Then
            Dim act = GetGridDataBoundRow(Of T)(dataGridView)
            If act Is Nothing OrElse Convert.ToInt32(act(idColumnName)) <> id Then
                Dim gridRow As DataGridViewRow = dataGridView.Rows.Cast(Of System.Windows.Forms.DataGridViewRow).ToList.Where(Function(n As DataGridViewRow) Convert.ToInt32(n.Cells(idColumnName).Value) = id).FirstOrDefault
                If gridRow IsNot Nothing Then
                    If Not gridRow.Visible Then
                        Try
                            ' A row above the view is jumped to directly. A row below is
                            ' approached one step at a time: with first row 10, five fully shown
                            ' rows and target 17, the loop stops at 13, showing rows 13 to 17.
                            If dataGridView.FirstDisplayedScrollingRowIndex > gridRow.Index Then
                                dataGridView.FirstDisplayedScrollingRowIndex = gridRow.Index
                            End If
                            While dataGridView.FirstDisplayedScrollingRowIndex + dataGridView.DisplayedRowCount(False) <= gridRow.Index
                                dataGridView.FirstDisplayedScrollingRowIndex += 1
                            End While
                        Catch ex As Exception
                            ' A scrolling failure aborts the whole call, so nothing is selected.
                            Exit Sub
                        End Try
                    End If
                    If gridRow IsNot Nothing Then

                        dataGridView.DeselectAll()
                        ' The current cell is placed in the first displayed column, so it is a
                        ' column visible on screen.
                        dataGridView.CurrentCell = gridRow.Cells(dataGridView.FirstDisplayedCell.ColumnIndex)
                        gridRow.Selected = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the file and reads one character. It returns True only for an IOException whose
    ''' lower-cased message starts with the German text, so it depends on German runtime messages;
    ''' other IO errors, such as a missing file, return False, and other exception types propagate.
    ''' </summary>
    Friend Shared Function IsFileLocked(fileName As String) As Boolean
        Dim fileLocked As Boolean = False
        Dim sr As StreamReader = Nothing

        Try
            sr = New StreamReader(fileName)
            sr.Read()
        Catch ex As IOException
            If ex.Message.ToLower.Trim.StartsWith("der prozess kann nicht auf die datei") Then
                fileLocked = True
            End If
        Finally
            ' Runs on every path, so the reader never stays open.
            If sr IsNot Nothing Then
                sr.Close()
                sr.Dispose()
                sr = Nothing
            End If
        End Try
        Return fileLocked

    End Function


    ''' <summary>
    ''' Lower-cases the text and strips spaces, line breaks and . : ; % , - _ characters. For
    ''' example, "Rechnung-Nr.: 12" becomes "rechnungnr12". Nothing input throws.
    ''' </summary>
    Friend Shared Function FitTextForDetection(text As String) As String
        Return text.Replace(" ", "").ToLower.Replace(".", "").Replace(":", "").Replace(";", "").Replace("%", "").Replace(",", "").Replace("-", "").Replace("_", "").Replace(vbLf, "").Replace(vbCr, "")
    End Function

    ''' <summary>
    ''' Trims, then removes zeros one at a time from the front. For example, "  00420 " gives "420",
    ''' and "000" gives "".
    ''' </summary>
    Friend Shared Function RemoveLeadingZeros(docNo As String) As String
        RemoveLeadingZeros = docNo.Trim
        Dim morePossible As Boolean = True

        While morePossible

            morePossible = False
            If RemoveLeadingZeros.Length > 0 AndAlso RemoveLeadingZeros.Substring(0, 1) = "0" Then
                RemoveLeadingZeros = RemoveLeadingZeros.Remove(0, 1)
                morePossible = True
            End If


        End While

    End Function

End Class

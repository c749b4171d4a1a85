''' <summary>
''' Lets the user pick which columns of a host ListView are visible through a checklist (LvColumns)
''' shown on PanelColumns. ListViewPrincipal and PanelColumns must be set before Initialize is
''' called. The first Initialize call records each host column's text and width in dtColumnsDefault,
''' and every call rebuilds the checklist. Accepting hides the panel: unchecked columns collapse to
''' width 0, and checked ones get their recorded width back.
''' </summary>
Public Class GridColumnsShowControl
    Public Property PanelColumns As Panel = Nothing
    Public Property ListViewPrincipal As ListView = Nothing
    ''' <summary>
    ''' Makes the snapshot happen only once, so later calls keep the original widths rather than
    ''' widths already set to 0.
    ''' </summary>
    Private boolInitialize As Boolean = False
    Public dtColumnsDefault As New DataTable
    ''' <summary>
    ''' Flips on each header click; because it starts True, the first click unchecks every item.
    ''' </summary>
    Dim boolSelectAll As Boolean = True

    Private Sub btnCancelar_Click(sender As Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.PanelColumns.Visible = False
        Me.PanelColumns.SendToBack()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As System.EventArgs) Handles btnAceptar.Click
        Try
            Dim boolEncontrado As Boolean = False
            Me.PanelColumns.Visible = False
            Me.PanelColumns.SendToBack()


            ' Each item's Tag holds the host column index, so items map back correctly even when
            ' some columns were skipped.
            For tiIndexLv As Integer = 0 To Me.LvColumns.Items.Count - 1
                If Me.LvColumns.Items(tiIndexLv).Checked = False Then
                    _ListViewPrincipal.Columns(CType(Me.LvColumns.Items(tiIndexLv).Tag, Integer)).Width = 0
                Else
                    boolEncontrado = False
                    ' Matches by column text, and the first matching row wins; for example, a
                    ' checked column snapshotted at 120 is restored to 120.
                    For i As Integer = 0 To dtColumnsDefault.Rows.Count - 1
                        If _ListViewPrincipal.Columns(CType(Me.LvColumns.Items(tiIndexLv).Tag, Integer)).Text = dtColumnsDefault.Rows(i).Item("ColumnName").ToString Then
                            boolEncontrado = True
                            _ListViewPrincipal.Columns(CType(Me.LvColumns.Items(tiIndexLv).Tag, Integer)).Width = CType(dtColumnsDefault.Rows(i).Item("ColumnWidth"), Integer)
                            Exit For
                        End If
                    Next
                    ' Checked columns whose text is absent from the snapshot get a fallback width
                    ' of 70.
                    If boolEncontrado = False Then
                        _ListViewPrincipal.Columns(CType(Me.LvColumns.Items(tiIndexLv).Tag, Integer)).Width = 70
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Function ColumnValidated(ByVal Index As Integer) As Boolean
        Try
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub Initialize(ByVal ds As ConsultaDataSet)
        Try

            If boolInitialize = False Then
                boolInitialize = True
                dtColumnsDefault.Columns.Add("ColumnName", GetType(System.String))
                dtColumnsDefault.Columns.Add("ColumnWidth", GetType(System.Int32))
                For i As Integer = 0 To _ListViewPrincipal.Columns.Count - 1
                    dtColumnsDefault.Rows.Add(_ListViewPrincipal.Columns(i).Text, _ListViewPrincipal.Columns(i).Width)
                Next
            End If

            ' Clearing first stops repeated calls from adding duplicate items.
            Me.LvColumns.Items.Clear()

            dsConsulta = ds
            Dim lstItem As ListViewItem = Nothing
            Dim dr() As DataRow = Nothing
            For i As Integer = 0 To ListViewPrincipal.Columns.Count - 1
                ' Columns titled "X" are never offered in the checklist.
                If ListViewPrincipal.Columns(i).Text <> "X" Then
                    ' Doubling apostrophes keeps the Select filter valid; this lookup trims the
                    ' text, while btnAceptar compares untrimmed text.
                    dr = dtColumnsDefault.Select("ColumnName = '" & ListViewPrincipal.Columns(i).Text.Trim.Replace("'", "''") & "'")
                    If dr.Length = 0 OrElse Not dr(0).Item("ColumnWidth") = Nothing Then
                        lstItem = New ListViewItem
                        ' A width of 0 is read as hidden, so the item starts unchecked.
                        If ListViewPrincipal.Columns(i).Width = 0 Then
                            lstItem.Checked = False
                        Else
                            lstItem.Checked = True
                        End If
                        lstItem.SubItems.Add(ListViewPrincipal.Columns(i).Text)
                        Me.LvColumns.Items.Add(lstItem).Tag = i
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Sub LvColumns_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LvColumns.ColumnClick
        Try
            ' Alternates between select-all and clear-all on successive clicks.
            If boolSelectAll = True Then
                boolSelectAll = False
            Else
                boolSelectAll = True
            End If

            For i As Integer = 0 To Me.LvColumns.Items.Count - 1
                Me.LvColumns.Items(i).Checked = boolSelectAll
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class

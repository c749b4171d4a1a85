' Modal picker form that lists the inventory task lines of one task in a grid and returns the line
' the user chooses. Initialize must be called first: it stores the task and loads the grid through
' QueryTaskLines. ShowDialog then blocks until BtnSelect_Click stores the current grid row in
' SelectedLine, or until the cancel button or Back menu item closes the form. Toggling ChkEmpty
' reloads the grid with the empty-only filter.
Imports DalvoDex.Util


Public Class InventoryTaskLocationsFrm

    ''' <summary>
    ''' Supplies TskRefId to QueryTaskLines, so it must be set by Initialize before any query runs.
    ''' </summary>
    Private Task As BrireRa.VmtTasksVo1SDO

    Private LocationId As Decimal

    ''' <summary>
    ''' Set only by BtnSelect_Click and handed back by ShowDialog.
    ''' </summary>
    Private SelectedLine As BrireRa.VinInventoryTasklinesVo3SDO


    Public Sub New()
        MyBase.New()

        InitializeComponent()
        SetResources()

    End Sub

    ''' <summary>
    ''' With no call to MyBase, the default background erase is skipped.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Errors are shown in a message box rather than thrown, so the caller still goes on to
    ''' ShowDialog.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, ByVal LocationId As Decimal)

        Try
            LblCurrentUser.Text = ctx.TscUser.UsrName
            Me.Task = Task
            Me.LocationId = LocationId
            LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
            ClearForm()
            Me.QueryTaskLines(String.Empty)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shadows, so the line is returned only when called through this form's type; it is Nothing
    ''' unless Select was pressed.
    ''' </summary>
    Public Shadows Function ShowDialog() As BrireRa.VinInventoryTasklinesVo3SDO
        MyBase.ShowDialog()

        Return SelectedLine
    End Function


    ''' <summary>
    ''' Goes through the cancel handler so Back closes with the same Cancel result.
    ''' </summary>
    Private Sub BackForm_Action()
        BtnCancel_Click(Me, EventArgs.Empty)
    End Sub


    Private Sub MitBackForm_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitBackForm.Click
        Try
            BackForm_Action()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub ClearForm()

    End Sub

    Private Sub QueryTaskLines(ByVal Criteria As String)

        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' The service gets "Y" when the checkbox is ticked and Nothing otherwise.
            Dim OnlyEmpty As String = Nothing
            If Me.ChkEmpty.Checked Then
                OnlyEmpty = "Y"
            End If

            Dim taskLines = ServiceMobile.VinInventoryTaskLines(Task.TskRefId, OnlyEmpty)

            '===================SE ESTABLECE EL DATASOURCE Y LAS COLUMNAS=======================

            Dim DS1 As String(,) = New String(,) {{"LocationCode", My.Resources.MobileLang.InventoyTaskLinesLocationCode, "60"}, _
                                                 {"QtyCount", "Cantidad", "40"}}

            DalvoDex.Util.AddCustomDataTableStyle(Me.DataGrid1, DS1, "VinInventoryTasklinesVo3SDO")
            DataGrid1.DataSource = taskLines

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click

        Try
            Me.SelectedLine = CType(Me.DataGridGetCurrentRow, BrireRa.VinInventoryTasklinesVo3SDO)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Function DataGridGetCurrentRow() As Object

        Try
            If DataGrid1.CurrentRowIndex >= 0 Then

                ' Expects the grid source to be an object array; CurrentRowIndex 2 returns the
                ' third element, and a failed cast falls to the Catch and returns Nothing.
                Dim row As Object = CType(Me.DataGrid1.DataSource, Object())(Me.DataGrid1.CurrentRowIndex)
                Return row


            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the grid whenever the empty-only filter is toggled.
    ''' </summary>
    Private Sub ChkEmpty_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEmpty.CheckedChanged
        Try
            Me.QueryTaskLines(String.Empty)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class

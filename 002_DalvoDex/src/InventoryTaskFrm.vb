' Shows one inventory task line at a time: its location, its position among the task's lines and
' the LPN counts already recorded there, listed in a grid. Initialize stores the task and asks the
' mobile service for the user's current line. The previous and next buttons and a count deletion
' each fetch a new line string from the same service and pass it to SetTaskLocationContent, which
' parses it and rebinds the grid. Initialize must run before any button, because every service
' call reads the stored task. The add button hands on the line id from the most recently parsed
' line.
Imports System.Data.SqlServerCe
Imports System.Collections.Generic
Imports DalvoDex.Framework
Imports DalvoDex.Framework.Constants
Public Class InventoryTaskFrm
    ''' <summary>
    ''' Set by Initialize. Its TskRefId, converted to Long, keys every service call together with
    ''' the logged-in user name.
    ''' </summary>
    Private Task As BrireRa.VmtTasksVo1SDO
    ''' <summary>
    ''' Taken from the first field of the last parsed line string and passed to the line form when a
    ''' count is added.
    ''' </summary>
    Private InventoryTaskLineId As Long
#Region "Initialize"
    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    ''' <summary>
    ''' Overridden with an empty body and no base call, so no background is painted behind the
    ''' controls.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
    End Sub

    ''' <summary>
    ''' The task is stored before the service call that reads its TskRefId. When the service returns
    ''' no current line, the form goes back to the tasks form and pauses the task. The next call
    ''' then changes nothing, because SetTaskLocationContent ignores Nothing.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO)
        Try
            Me.LblCurrentUser.Text = CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName
            Me.Task = Task
            Me.LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl & " [" & Task.TskId & "]"
            Me.LblRangeLpn.Text = String.Empty
            ClearForm()
            Dim currentTaskLine As String = _Definitions.ServiceMobile.currentInventoryTaskLine(CType(Task.TskRefId, Long), CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName)
            If (currentTaskLine Is Nothing) Then
                BackForm_Action(True)
            End If
            Me.SetTaskLocationContent(currentTaskLine)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Logic"
    ''' <summary>
    ''' Parses a semicolon-separated string: line id, location, current position, total, LPN list.
    ''' For example, "7;A-01;2;5;" shows "2 de 5" with both buttons enabled. Position 1 disables
    ''' previous and position 5 of 5 disables next. A Nothing argument leaves the form as it was. A
    ''' parse or conversion error is shown in a message box.
    ''' </summary>
    Public Sub SetTaskLocationContent(ByVal args As String)
        Dim currentInventoryTaskLines() As String
        Dim matrix As String(,)

        Try
            If (args IsNot Nothing) Then
                currentInventoryTaskLines = args.Split(";".ToCharArray())
                Me.InventoryTaskLineId = currentInventoryTaskLines(0)
                Me.LblTaskLocation.Text = currentInventoryTaskLines(1)
                Dim currentRecord As Long = currentInventoryTaskLines(2)
                Dim totalRecord As Long = currentInventoryTaskLines(3)
                Me.LblTaskLocationNavigator.Text = String.Format("{0} de {1}", currentRecord, totalRecord)
                Me.BtnPreviousLine.Enabled = currentRecord > 1
                Me.BtnNextLine.Enabled = currentRecord < totalRecord

                Dim vinInventoryLpnList As List(Of BrireRa.VinInventoryCountsVo2SDO) = New List(Of BrireRa.VinInventoryCountsVo2SDO)
                Dim currentInventoryLpn As String
                Dim currentInventoryLpnArray As String()
                Dim vinInventoryLpn As BrireRa.VinInventoryCountsVo2SDO

                ' An empty fifth field gives an empty grid and "0 Registros". Otherwise the
                ' entries are split on "|", and each entry is split on ":" into id, LPN id,
                ' quantity, SKU and description, in that order.
                If (currentInventoryTaskLines(4) <> String.Empty) Then
                    For Each currentInventoryLpn In currentInventoryTaskLines(4).Split("|".ToCharArray())
                        currentInventoryLpnArray = currentInventoryLpn.Split(":".ToCharArray())
                        vinInventoryLpn = New BrireRa.VinInventoryCountsVo2SDO
                        vinInventoryLpn.InvcId = currentInventoryLpnArray(0)
                        vinInventoryLpn.InvcLpnId = CLng(currentInventoryLpnArray(1))
                        vinInventoryLpn.InvcQty = CDec(currentInventoryLpnArray(2))
                        vinInventoryLpn.MaiSku = currentInventoryLpnArray(3)
                        vinInventoryLpn.MaiDescription = currentInventoryLpnArray(4)

                        vinInventoryLpnList.Add(vinInventoryLpn)
                    Next
                End If

                ' Four rows by three columns. Each row holds a property name of
                ' VinInventoryCountsVo2SDO, its header text and a number kept as a string. The
                ' array is passed to Util.AddCustomDataTableStyle together with the type name.
                Dim settings(3, 2) As String
                settings(0, 0) = "InvcLpnId"
                settings(0, 1) = My.Resources.MobileLang.TinLpnsCodeLbl
                settings(0, 2) = "20"

                settings(1, 0) = "MaiSku"
                settings(1, 1) = My.Resources.MobileLang.TmtItemsSkuLbl
                settings(1, 2) = "30"

                settings(2, 0) = "InvcQty"
                settings(2, 1) = My.Resources.MobileLang.TinInventoryCountQty
                settings(2, 2) = "20"

                settings(3, 0) = "MaiDescription"
                settings(3, 1) = My.Resources.MobileLang.TmtItemsDescriptionLbl
                settings(3, 2) = "120"

                matrix = settings
                Util.AddCustomDataTableStyle(Me.DataGrid1, matrix, "VinInventoryCountsVo2SDO")
                ' Bound as an array, so the delete handler can read it back as Object() and index
                ' it by the current row.
                Me.DataGrid1.DataSource = vinInventoryLpnList.ToArray()
                Me.LblRangeLpn.Text = String.Format("{0} Registros", vinInventoryLpnList.Count)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviousLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousLine.Click
        Try
            ' The returned string replaces the whole display, including the line id that the add
            ' button uses.
            SetTaskLocationContent(_Definitions.ServiceMobile.previousInventoryTaskLine(CType(Task.TskRefId, Long), CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnNextLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextLine.Click
        Try
            SetTaskLocationContent(_Definitions.ServiceMobile.nextInventoryTaskLine(CType(Task.TskRefId, Long), CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ClearForm()
    End Sub

    ''' <summary>
    ''' Brings the tasks form to the front. When IsPause is set, the stored task is also paused
    ''' through that form.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        If IsPause Then _Definitions._TasksFrm.PauseTask(Task)
        _Definitions._TasksFrm.BringToFront()
    End Sub
#End Region

#Region "Control"
    Private Sub MitBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitBackForm.Click
        Try
            BackForm_Action(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The shared line form is created once and reused afterwards. It is initialized with the task
    ''' and the current line id after it has been shown.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Try
            If _Definitions._InventoryTaskLineFrm Is Nothing Then
                _Definitions._InventoryTaskLineFrm = New InventoryTaskLineFrm
            End If
            _Definitions._InventoryTaskLineFrm.Show()
            _Definitions._InventoryTaskLineFrm.Refresh()
            _Definitions._InventoryTaskLineFrm.Initialize(Task, Me.InventoryTaskLineId)
            _Definitions._InventoryTaskLineFrm.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub MitDeleteCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitDeleteCount.Click
        Try
            ' A negative index means no row is selected, so nothing happens.
            If (Me.DataGrid1.CurrentRowIndex >= 0) Then
                Try
                    Dim rows() As Object = Me.DataGrid1.DataSource
                    Dim vo As BrireRa.VinInventoryCountsVo2SDO = rows(Me.DataGrid1.CurrentRowIndex)

                    If MessageBox.Show(My.Resources.MobileLang.TinInvcDeleteConfirm, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                        Cursor.Current = Cursors.WaitCursor
                        _Definitions.ServiceMobile.DeleteInventoryCount(vo.InvcId, CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName)
                        ' After the deletion the current line is fetched again, so the grid and
                        ' the record count match the service's data.
                        Dim currentTaskLine As String = _Definitions.ServiceMobile.currentInventoryTaskLine(CType(Task.TskRefId, Long), CType(_Definitions.ctx.TscUser, BrireRa.TscUsersVOSDO).UsrName)
                        SetTaskLocationContent(currentTaskLine)
                        Cursor.Current = Cursors.Default
                        MessageBox.Show(My.Resources.MobileLang.TinInvcDeleteSuccessfully, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                Catch ex As Exception
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(ex.Message)
                Finally
                    ' Resets the cursor whatever the outcome, including when the user answers No.
                    Cursor.Current = Cursors.Default
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class

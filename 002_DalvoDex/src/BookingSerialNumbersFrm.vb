' Shows the serial numbers booked against one id and lets the user delete bookings one at a time.
' The constructor loads the list through SetSerialNumbers, which queries the mobile service and
' stores each booking's LbkId in its row's Tag. MIRemove_Click reads that Tag to delete a booking
' and then reloads the whole list, so the rows and the status count follow the service's current
' data. MitBack_Click closes the form with a Cancel result.
Imports DalvoDex.BrireRa


Public Class BookingSerialNumbersFrm


    Private _OolId As Long = Nothing
    Private SerialNumbers As List(Of String)
    Private boolValidatedSku As Boolean = True

    ''' <summary>
    ''' SetResources and the label assignments need InitializeComponent to have created the controls
    ''' first, and _OolId must be set before SetSerialNumbers, which queries with it.
    ''' </summary>
    Public Sub New(ByVal OolId As Long, ByVal Sku As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        SetResources()
        lblSku.Text = Sku
        _OolId = OolId
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        SetSerialNumbers()
        LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, lvSeriales.Items.Count)

    End Sub


    Private Sub BookingSerialNumbersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Function GetSerialNumbers() As List(Of String)
        Dim seriales As New List(Of String)
        For Each serial As ListViewItem In lvSeriales.Items
            seriales.Add(serial.Text)
        Next
        Return seriales
    End Function

    Private Sub SetSerialNumbers()

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim ItemList As ListViewItem
            lvSeriales.Items.Clear()

            ' A Nothing result leaves the list empty after the Clear above, and the status then
            ' shows a count of zero.
            Dim listBookings() As VinLpnBookingsVo6SDO = _Definitions.ServiceMobile.findVinLpnBookingsVo6CriteriaByRef(_OolId)

            If Not IsNothing(listBookings) Then
                ItemList = Nothing
                For Each itemBooking As VinLpnBookingsVo6SDO In listBookings

                    ItemList = New ListViewItem
                    ItemList.Text = itemBooking.LpiSerial
                    ' The booking id is kept in Tag so a delete can find its booking from the
                    ' selected row without another lookup.
                    ItemList.Tag = itemBooking.LbkId
                    lvSeriales.Items.Add(ItemList)

                Next
            End If
            LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, lvSeriales.Items.Count)

        Catch ex As Exception
            Throw ex
        Finally
            ' The wait cursor is reset here whether the load succeeds or the exception is rethrown
            ' to the caller.
            Cursor.Current = Cursors.Default
        End Try

    End Sub
  
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderSerialNumbersFrmTitleLbl
    End Sub


    ''' <summary>
    ''' Fails only when the list has no rows; the alert text is gathered in strMessage and shown in
    ''' a single message box.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim boolIsValid As Boolean = True
        Dim strMessage As String = String.Empty


        If lvSeriales.Items.Count = 0 Then
            strMessage += My.Resources.MobileLang.InboundOrderSerialNumbersFrmItemsAlert
            boolIsValid = False
        End If

        If Not boolIsValid Then
            MessageBox.Show(strMessage, My.Resources.MobileLang.AppMsgBoxNotValidAlert, _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)
        End If

        Return boolIsValid

    End Function

    Private Sub MIRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIRemove.Click
        Try
            ' Only the first selected row is deleted; with no selection the click does nothing.
            If lvSeriales.SelectedIndices.Count > 0 Then
                Cursor.Current = Cursors.WaitCursor
                Dim obToBooking As New TobBookingDao()
                obToBooking.DeleteBooking(CLng(lvSeriales.Items(lvSeriales.SelectedIndices(0)).Tag), _Definitions.ctx.TscUser.UsrName)
                ' Reloading from the service, rather than removing the row locally, also refreshes
                ' the status count.
                SetSerialNumbers()
            End If

        Catch ex As Exception
            ' A failed delete is written to debug output and shown to the user; the reload is
            ' skipped, so the row stays listed.
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        
    End Sub

    

    Private Sub MitBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitBack.Click
        Try
            ' Setting DialogResult closes a form shown modally and returns Cancel to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    
End Class

' A modal Windows Forms dialog that asks for a quantity and hands it back through the Cantidad
' property and DialogResult. The caller is expected to call Initialize with the parent form, the
' inbound order and the SKU before showing the form; Initialize stores them and blanks the
' quantity box. Pressing Enter in the box, or the accept menu item, runs Guardar, which parses the
' text and sets DialogResult to OK. Cancel asks for confirmation and then sets DialogResult to
' Cancel, which leaves Cantidad unchanged.
Imports System.Collections.Generic
Imports System.Windows.Forms

Public Class InboundOrderCreateCountFrm
    Inherits System.Windows.Forms.Form

#Region "Atributos"
    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    Private HPanels As New Hashtable
    Private CountPanel As Integer = 0
    ''' <summary>
    ''' Vertical offset that LoadControlsVariables adds to its base Y of 163.
    ''' </summary>
    Private numPosicionYDefecto As Integer = 21
    Private CodeLpn As String
    Private AttrubuteLists As Hashtable = New Hashtable
    Dim ItemId As Int64 = 0, InOrderId As Int64 = 0
    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    Private CurrentIndex As Integer
    Private Const Yes As String = "Y"
    Private Const No As String = "N"

    Private _FrmPadre As Form = Nothing
    Private SerialNumbers As List(Of String)
    Private ItemLine() As String
    Private MaiPackaging As Decimal = 0
    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty
    Private UomInboundId As String = String.Empty
    Private UomInboundDescription As String = String.Empty
    Private UomInboundEachValue As Decimal = 0
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private MaiSerialNumber As String = String.Empty
    Private MaiLot As String = String.Empty
    Private MaiCreatedDate As String = String.Empty
    Private MaiExpiryDate As String = String.Empty
    Private MaiWeighing As String = String.Empty
    Private numInboundQty As Decimal = 0
    Private numAltQty As Decimal = 0
    Private UomPackingEachValue As Decimal = 0
    Dim EanCode As String = String.Empty
    Private InboundOrder As InboundOrder = Nothing
    Dim Sku As String = String.Empty
    Dim _Cantidad As Decimal = 0


#End Region

#Region "Constantes"

    ''' <summary>
    ''' Set only by Guardar, just before DialogResult becomes OK, so the caller should read it only
    ''' after an OK result.
    ''' </summary>
    Public Property Cantidad As Decimal
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Decimal)
            _Cantidad = value
        End Set
    End Property

#End Region

#Region "Constructor"
    Public Sub New()

        MyBase.New()

        'Llamada necesaria para el Diseñador Windows Forms.
        InitializeComponent()
        SetResources()

    End Sub

#End Region

#Region "Metodos Privados"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
    End Sub

    '1.0 Inicializa los datos del formulario
    Public Sub Initialize(ByRef FrmPadre As Form, ByVal InboundOrder As InboundOrder, ByVal Sku As String)
        Try
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            Me.InboundOrder = InboundOrder
            Me.Sku = Sku

            LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
            ClearForm()
            txtCantidad.Text = String.Empty
            _FrmPadre = FrmPadre
        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Resets the panel counter; Initialize calls it on every reinitialisation.
    ''' </summary>
    Private Sub ClearForm()
        CountPanel = 0
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Button2 (No) is the default, so an accidental Enter does not leave the form.
        Dim result = MessageBox.Show("Esta seguro que desea salir", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If result = Windows.Forms.DialogResult.Yes Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to the
    ''' caller; IsPause does not affect the outcome.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)

        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

#Region "Events"

    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Guardar()
        Catch ex As Exception
            ' Guardar rethrows parse errors, which are shown here instead of escaping the event
            ' handler.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub Guardar()
        Try
            ' Whitespace-only text passes this check and goes to CDec, which throws on it; the
            ' callers then show the error message.
            If Not String.IsNullOrEmpty(txtCantidad.Text) Then
                ' CDec parses with the current culture, so the decimal separator follows the
                ' device settings.
                Cantidad = CDec(txtCantidad.Text)
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Es necesario ingresar una cantidad")
            End If
        Catch ex As Exception
            Throw ex
        Finally
        End Try

    End Sub



    ''' <summary>
    ''' Builds display text for a quantity. When the handling and inbound units match, it returns
    ''' the number plus the handling description. Otherwise it splits the quantity into whole packs
    ''' and leftover units. Example: Cantidad 25 and UomPackingEachValue 12 give Packing 2 and Pieza
    ''' 1, so the result is two lines, "2 &lt;packing&gt;" and "1 &lt;handling&gt;". A remainder of
    ''' 0 drops the second line. A zero UomPackingEachValue makes Decimal.Divide throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim StrAreYou As String = String.Empty
        If UomHandlingId = UomInboundId Then
            StrAreYou = Cantidad & " " & UomHandlingDescription
        Else
            Dim Packing As Decimal = Math.Floor(Convert.ToDouble(Decimal.Divide(Cantidad, UomPackingEachValue)))
            Dim Pieza As Decimal = Decimal.Remainder(Cantidad, UomPackingEachValue)
            StrAreYou = vbLf & Packing & " " & UomPackingDescription.Trim
            If Pieza > 0 Then
                StrAreYou &= vbLf & Pieza & " " & UomHandlingDescription
            End If
        End If
        Return StrAreYou
    End Function

    Private Sub LoadControlsVariables()
        Try
            Dim ControlTemp As LanveTec.ComboBoxControl = Nothing
            ' Adds seven combo controls, named Codigo_0 through Codigo_6, each docked to the top
            ' of PnlDetail; docking takes over from the Location set here.
            For i As Integer = 0 To 6
                ControlTemp = New LanveTec.ComboBoxControl
                ControlTemp.Nombre = "Codigo_" & i
                ControlTemp.Label.Text = ControlTemp.Nombre & ":"
                ControlTemp.Dock = DockStyle.Top
                ControlTemp.Location = New System.Drawing.Point(0, 163 + numPosicionYDefecto)
                PnlDetail.Controls.Add(ControlTemp)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCantidad_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp
        Try
            ' Enter in the quantity box saves the value, the same as the accept menu item.
            If e.KeyCode = Keys.Enter Then
                Guardar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitCancelar_Click(sender As System.Object, e As System.EventArgs) Handles MitCancelar.Click
        Try
            ' Same confirmation as MIBackForm_Click; only a Yes answer closes the form with
            ' Cancel.
            Dim result = MessageBox.Show("Esta seguro que desea SALIR", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                BackForm_Action(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally

        End Try

    End Sub



#End Region
End Class

' Partial form class that holds the inventory task form's controls, service reference and working
' state, and releases its designer components on disposal. Dispose frees the component container
' only on an explicit dispose, then always passes control to the base Form so that the form's own
' resources are released in every case.
Imports DalvoDex.BrireRa
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False the call comes from finalization, so managed components are left
        ' alone. The container may also be Nothing if it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base Form is released even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private mainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on these controls receive their events, and
    ''' Friend exposes the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents txtAltQty As System.Windows.Forms.TextBox
    Friend WithEvents pnlEstado As System.Windows.Forms.Panel
    Friend WithEvents LblEstadoNombre As System.Windows.Forms.Label
    Friend WithEvents CmbQualityStates As System.Windows.Forms.ComboBox
    Friend WithEvents MitScanCodes As System.Windows.Forms.MenuItem

    Private DalvodexAMService As DalvodexAMService
    Private HPanels As Hashtable
    Private CountPanel As Integer
    Private numPosicionYDefecto As Integer
    Private Task As VmtTasksVo1SDO


    Private CodeLpn As String
    Private AttrubuteLists As Hashtable
    Private ItemId As Long
    Private InOrderId As Long
    Private Lpn As VinLpnsVo7SDO

#Region "Variables"

    'Constantes de la consulta
    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    Private CurrentIndex As Integer

    ''' <summary>
    ''' A class-level Const with no access modifier is Private.
    ''' </summary>
    Const Yes As String = "Y"
    Const No As String = "N"

    ''' <summary>
    ''' Dim at class level declares a Private field.
    ''' </summary>
    Dim _FrmPadre As Form

#End Region

    Private SerialNumbers As List(Of String)

    'Arreglo que controla el item y el sku, que son enviados por el usuario cuando no encuentra una direccion
    Private ItemLine As String()
    Private MaiPackaging As Decimal

    Private ItemSku2 As String
    Private UomHandlingId As String
    Private UomHandlingDescription As String
    Private UomInboundId As String
    Private UomInboundDescription As String
    Private UomInboundEachValue As Decimal


    Private UomPackingId As String
    Private UomPackingDescription As String
    Private LocationType As String
    ''' <summary>
    ''' Nullable lets a location that has not been set be told apart from a location id of zero.
    ''' </summary>
    Private LocationId As Nullable(Of Decimal)
    Private HasChanges As Boolean

    Private UomPackingEachValue As Decimal

    Private mBW As System.ComponentModel.BackgroundWorker
    Private LpnItems() As VinLpnItemsVo4SDO
    Private LpnItemsCount As Long
    Private SkuValue As String
    Private LpiId As Long

    Private numDia As Integer
    Private numMes As Integer
    Private numAnio As Integer

    Private boolValidandoFechas As Boolean
End Class

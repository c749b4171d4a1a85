Imports System.Net
Imports System.Reflection

''' <summary>
''' Application-wide state kept in one module. It holds a slot for each form, the remote service
''' object, mobile configuration, the shared Context, cached order and item lists, web-service and
''' proxy settings, a sort table and page sizes. Most form slots start as Nothing and must be
''' assigned before use. _TransferLpnsFrm, _RelocateLpnsFrm, _MobileConfiguration, ctx and
''' dtOrdenamiento are created when the module initializes. _Update reads UseProxy and WebProxy when
''' it builds its requests, and reads _MobileConfiguration for the nodes file address.
''' </summary>
Module _Definitions
    Public CurrentDirectory As String
    Public _IndexFrm As IndexFrm
    Public _MainMenuFrm As MainMenuFrm
    Public _FuntionsMenuFrm As FuntionsMenuFrm
    Public _QueriesMenuFrm As QueriesMenuFrm
    Public _SyncFrm As SyncFrm
    Public _TasksFrm As TasksFrm
    Public _UpdateFrm As UpdateFrm
    Public _frmOptions As OptionsFrm
    Public _HelpFrm As HelpFrm
    Public _ChangePasswordFrm As ChangePasswordFrm
    Public _QueryItemFrm As QueryItemFrm_01
    Public _QueryLpnFrm As QueryLpnFrm
    Public _QueryViewDetailSkuFrm As QueryViewDetailSkuFrm
    Public _InboundOrderLpnCodeFrm As InboundOrderLpnCodeFrm
    Public _PutawayTaskFrm As PutawayTaskFrm
    Public _PickingOrderFrm As PickingOrderLineWcFrm3
    Public _PalletOrderLineWcFrm As PalletOrderLineWcFrm
    Public _OutboundOrderFrm As OutboundOrderFrm_Mod
    Public _OutboundOrderCxSFrm_Mod As OutboundOrderCxSFrm_Mod
    Public _OutboundOrderModifyItemFrm As OutboundOrderModifyItemFrm
    Public _PalletOrderFrm As PalletOrderFrm
    Public _InventoryTaskFrm As InventoryTaskFrm
    Public _InventoryTask3Frm As InventoryTask3Frm
    Public _InventoryTask4Frm As InventoryTask4Frm
    Public _InventoryTaskLineFrm As InventoryTaskLineFrm
    Public _InventoryTaskReCountFrm As InventoryTaskReCountFrm
    Public _InventoryTaskDetailFrm As InventoryTaskDetailFrm
    Public _ReplenishTaskFrm As ReplenishTaskFrm
    Public _InventoryTaskCycleCountingFrm As InventoryTaskCycleCountingFrm

    Public _TransactionLpnFrm As TransactionLpnFrm
    Public _RelocateLpnFrm As RelocateLpnFrm
    ''' <summary>
    ''' These two forms are constructed as soon as the module initializes, unlike the other form
    ''' slots, which stay Nothing until assigned.
    ''' </summary>
    Public _TransferLpnsFrm As TransferLpnsFrm = new TransferLpnsFrm()
    Public _RelocateLpnsFrm As RelocateSelectedLpnsFrm = new RelocateSelectedLpnsFrm()
    Public _InboundOrderLpnItemFrm As InboundOrderLpnItemFrm
    Public _PutawayRsTaskFrm As PutawayRsTaskFrm
	Public _PickSwapLpnItemFrm As PickSwapLpnItemFrm
    Public _PruebasFrm As PruebasFrm
    ''' <summary>
    ''' Starts as Nothing, so any call through it needs an assignment first.
    ''' </summary>
    Public ServiceMobile As ServiceRemote = Nothing
    ''' <summary>
    ''' _Update.GetInfoNodesHttp reads the "NodesFile" setting from this object to locate the nodes
    ''' file.
    ''' </summary>
    Public _MobileConfiguration As MobileConfiguration = New MobileConfiguration()
    Public _BookingOrderDetailFrm As BookingOrderDetailFrm
    Public _BookingOrderFrm As BookingOrderFrm
    Public _InboundOrderCreateFrm As InboundOrderCreateFrm
    Public _InboundOrderCreateDetailFrm As InboundOrderCreateDetailFrm
    Public _InboundOrderProviderFrm As InboundOrderProviderFrm
    Public _InboundOrderCreateCountFrm As InboundOrderCreateCountFrm
    Public _PickingOrderCreateBookingFrm As PickingOrderCreateBookingFrm
    Public _ConsultamaterialFrm As ConsultaMaterialFrm_Mod
    Public _ConsultaLpnlFrm As ConsultaLpnlFrm
    Public _ConsultarUbicacionFrm As ConsultarUbicacionFrm
    Public _RecepcionTareasPorDocumentoFrm As RecepcionTareasPorDocumentoFrm
    Public _RegulatoryFrm As RegulatoryCodeFrm

    Public _BtnBookingFrm As BookingQueryOrderFrm
    Public _QueryInventoryBySerialFrm As QuerySerialFrm
    Public _BtnInboundOrder As InboundOrderViewFrm
    Public _BtnPickingOrderView As PickingOrderViewFrm
	Public _BtnPickingOrderViewList As PickingOrderViewListFrm
	Public _BtnPickingOrderCreateBookingRule As PickingOrderCreateBookingRuleFrm
	Public _PickingOrderCreateBookingViewFrm As PickingOrderCreateBookingViewFrm

    ''' <summary>
    ''' Not created here, so it is Nothing until some code assigns a table.
    ''' </summary>
    Public HTParameters As Hashtable
    ''' <summary>
    ''' Holds the update entry that _Update.GetInfoUpdateFtp parses, or Nothing when no usable line
    ''' was found.
    ''' </summary>
    Public actualizacion As _Update.InfoUpdate

    Public ctx As New Context()

    Public NumColor As System.Drawing.Color = Color.Red
    Public AlphaColor As Color = Color.FromArgb(0, 64, 192)
    Public WorkOffline As Boolean = False
    Public SendDataOnline As Boolean = False

    ''' <summary>
    ''' This and the order and item lists below start as Nothing and hold whatever was last loaded
    ''' into them.
    ''' </summary>
    Public qualityStates As System.Collections.Generic.List(Of BrireRa.VmtQualityStatesVo1SDO)

    ''' <summary>
    ''' Two-letter task type codes. They are Shared fields rather than constants, so they can be
    ''' changed at run time. The code does not always follow the English name: InventoryTask is "WC"
    ''' and CycleCounting is "CC".
    ''' </summary>
    Class TaskTypes
        Public Shared InboundTask As String = "IB"
        Public Shared PutawayTask As String = "PW"
        Public Shared PickingTask As String = "PK"
        Public Shared PickingZone As String = "PZ"
        Public Shared OutboundTask As String = "OB"
        Public Shared PalletTask As String = "PC"
        Public Shared PackingTask As String = "PA"
        Public Shared InventoryTask As String = "WC"
        Public Shared InventoryTaskReCount As String = "WR"
        Public Shared ReplenishTask As String = "RP"
        Public Shared InventoryTaskCycleCounting As String = "CC"

    End Class
    Public VibInboundOrders As System.Collections.Generic.List(Of BrireRa.VibInboundOrdersVo1SDO)
    Public VobOutboundOrders As System.Collections.Generic.List(Of BrireRa.VobOutboundOrdersVo1SDO)
    Public VibInboundOrdersProviders As System.Collections.Generic.List(Of BrireRa.VmtProvidersVo1SDO)
    ''' <summary>
    ''' Declares three arrays in one statement, and each is Nothing until assigned.
    ''' </summary>
    Public VobOutboundOrderlinesVo4() As BrireRa.VobOutboundOrderlinesVo4SDO, VibInboundOrderlinesVo1() As BrireRa.VibInboundOrderlinesVo1SDO, VobPickingTplOolVo1() As BrireRa.VobPickingTplOolVo1SDO
    Public VmtItemsVo5 As System.Collections.Generic.List(Of BrireRa.VmtItemsVo5SDO)
    Public VmtInboundTypesVo1 As System.Collections.Generic.List(Of BrireRa.VmtInboundTypesVo1SDO)

    ''' <summary>
    ''' Attempt count and timeouts for web-service calls, all zero until configured.
    ''' </summary>
    Public WSAttempts As Integer
    Public WSTimeOutDefault As Integer
    Public WSTimeOutQueries As Integer
    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As Integer
    Public ProxyUser As String
    Public ProxyPass As String
    ''' <summary>
    ''' GetInfoNodesHttp and GetInfoUpdateFtp use this proxy only when UseProxy is True. Otherwise
    ''' they set request.Proxy to Nothing and connect directly.
    ''' </summary>
    Public WebProxy As System.Net.IWebProxy
    Public SchemaInfoSN As String
    Public SchemaInfoSNP As String

	' Sort state of the stock grids, one row per ListView column: position, name, "ASC"/"DESC"/"" and click
	' order (ConsultaMaterialFrm_Mod, PickingOrderViewListFrm and PickingOrderCreateBookingRuleFrm use these four columns).
	Public dtOrdenamiento As DataTable = NewSortTable()

    ''' <summary>
    ''' Builds the empty sort table once, in the field initializer, so it exists before any grid
    ''' reads it. The column names and types must keep matching the four columns described above.
    ''' </summary>
    Private Function NewSortTable() As DataTable
        Dim table As New DataTable
        table.Columns.Add("idcolumna", GetType(Integer))
        table.Columns.Add("nombrecolumna", GetType(String))
        table.Columns.Add("ordenamiento", GetType(String))
        table.Columns.Add("orden", GetType(Integer))
        Return table
    End Function
	
    ''' <summary>
    ''' Page sizes for paged lists. Locations show 10 rows per page, while tasks, LPNs and items
    ''' show 5.
    ''' </summary>
    Public Const _SizeTaskPages As Integer = 5
    Public Const _SizeLpnPages As Integer = 5
    Public Const _SizeLocationPages As Integer = 10
    Public Const _SizeItemPages As Integer = 5

End Module

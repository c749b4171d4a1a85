' Holds the Windows Forms designer half of a partial form class: the control fields its layout
' code fills, plus the private state that the class's other part works with. Dispose releases the
' designer's component container before passing control to the base Form, so designer-created
' components are freed together with the form. The controls are declared Friend WithEvents, so
' handlers elsewhere in the class can bind to them through Handles clauses. The state fields below
' the controls start as Nothing or zero and keep whatever the form's logic assigns for the form's
' lifetime.
Imports DalvoDex.BrireRa
Imports System.Web.Services.Protocols
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose call (disposing True).
        ' The Nothing check matters because the designer does not always create the container, and
        ' calling Dispose on Nothing would throw.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, whether disposing is True or False, so the form's own
        ' window and child controls are still released when the components block is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unlike the fields after it, this menu is Private and not WithEvents, so no Handles clause
    ''' can target it directly.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves any Handles-bound
    ''' handlers onto the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents MitMainMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents PnlEnBlanco As System.Windows.Forms.Panel
    Friend WithEvents MitAtras As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MitFinalizarTarea As System.Windows.Forms.MenuItem
    Friend WithEvents MitCerrarLpn As System.Windows.Forms.MenuItem
    Friend WithEvents pnlEstado As System.Windows.Forms.Panel
    Friend WithEvents LblEstadoNombre As System.Windows.Forms.Label
    Friend WithEvents pnlAltQty As System.Windows.Forms.Panel
    Friend WithEvents PnlUnidadSecundaria As System.Windows.Forms.Panel
    Friend WithEvents LblAltUom As System.Windows.Forms.Label
    Friend WithEvents txtAltQty As System.Windows.Forms.TextBox
    Friend WithEvents PnlEncabezadoMaterial As System.Windows.Forms.Panel
    Friend WithEvents btnPanelAltQty As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LblUoM As System.Windows.Forms.Label
    Friend WithEvents txtInboundQty As System.Windows.Forms.TextBox
    Friend WithEvents LblCantidad As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents LnkCantidad As System.Windows.Forms.LinkLabel
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents btnCrearSecuenciaLPN As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnCodigoClear As System.Windows.Forms.Button
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnLpnClear As System.Windows.Forms.Button
    Friend WithEvents TxtLpn As System.Windows.Forms.TextBox
    Friend WithEvents LblLpn As System.Windows.Forms.Label
    Friend WithEvents PnlPeso As System.Windows.Forms.Panel
    Friend WithEvents TxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PnlVencimiento As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFechaVencimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PnlFabricacion As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFechaFabricacion As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbQualityStates As System.Windows.Forms.ComboBox
    Friend WithEvents PnlLote As System.Windows.Forms.Panel
    Friend WithEvents TxtLote As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnFindLpnItems As System.Windows.Forms.Button
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lvItems As System.Windows.Forms.ListView
    Friend WithEvents btnSelectItems As System.Windows.Forms.Button
    Friend WithEvents btnCancelItems As System.Windows.Forms.Button
    Friend WithEvents pnlEnregistreQuantite As System.Windows.Forms.Panel
    Friend WithEvents btnAnulerImprimer As System.Windows.Forms.Button
    Friend WithEvents btnImprimer As System.Windows.Forms.Button
    Friend WithEvents txtQuantiteImprimer As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSkuImprimer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrinterLabels As System.Windows.Forms.Button
    Friend WithEvents txtQuantiteSku As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' A class-level Dim is Private, so this field and the other Dim fields below are visible only
    ''' inside this class.
    ''' </summary>
    Dim Task As BrireRa.VmtTasksVo1SDO
    Private CodeLpn As String
    ''' <summary>
    ''' FetchStart and FetchSize are compile-time constants (0 and 5), so changing either value
    ''' changes every place that reads it.
    ''' </summary>
    Const FetchStart As Integer = 0
    Const FetchSize As Integer = 5
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Yes and No are the one-letter strings "Y" and "N". Comparisons against these constants
    ''' depend on exact case and spelling.
    ''' </summary>
    Const Yes As String = "Y"
    Const No As String = "N"

    Private _FrmPadre As Form
    ''' <summary>
    ''' SerialNumbers is declared without New, so it stays Nothing until the form's logic assigns a
    ''' list, and any access before that throws.
    ''' </summary>
    Dim SerialNumbers As List(Of String)
    'Validacion Regulatory de Dalvodex 2
    Dim ItemLine() As String

    ''' <summary>
    ''' mBW is not WithEvents, so its events can only be wired with AddHandler, not with a Handles
    ''' clause.
    ''' </summary>
    Private mBW As System.ComponentModel.BackgroundWorker

    Private Lpn As BrireRa.VinLpnsVo6SDO
    ''' <summary>
    ''' LpnItems is an array that stays Nothing until assigned. LpnItemsCount is a separate Int64
    ''' field, and nothing here ties it to the array's length.
    ''' </summary>
    Private LpnItems() As BrireRa.VinLpnItemsVo4SDO
    Private LpnItemsCount As Int64

    Private SkuValue As String

    ''' <summary>
    ''' dsConsulta is likewise Nothing until the form's logic creates or assigns a ConsultaDataSet.
    ''' </summary>
    Dim dsConsulta As ConsultaDataSet
End Class

' Windows Forms designer declarations for a form that shows one picking line at a time. The fields
' cover read-only detail panels, confirmation inputs for LPN, location and SKU, a tab control, and
' Previous/Next buttons beside a line-position label. Private fields hold the current task,
' picking line, item, the array of task lines and the navigation index. Dispose releases the
' designer's component container before the base form's resources, and the WithEvents fields let
' Handles clauses bind to control events.
Imports DalvoDex.Utils
Imports DalvoDex.BackgroundWorkerActions
Imports DalvoDex.Modules.Comms
Imports DalvoDex.BrireRa

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, where disposing is True, and
        ' never during finalization. It can be Nothing when no designer component required it,
        ' hence the null check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's own window handles
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unlike the controls below, this field is not WithEvents, so no Handles clause can attach to
    ''' the main menu itself.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this menu item is WithEvents, a Handles clause can bind its Click event without an
    ''' explicit AddHandler.
    ''' </summary>
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LblTaskPercent As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' This item belongs to ContextMenu1 only if the designer adds it there. Nothing in these
    ''' declarations ties the two together.
    ''' </summary>
    Friend WithEvents MISelectLine As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskQtyEa As System.Windows.Forms.Label
    Friend WithEvents MitConfirmar As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PnlField5 As System.Windows.Forms.Panel
    Friend WithEvents LblField5Value As System.Windows.Forms.Label
    Friend WithEvents LblField5 As System.Windows.Forms.Label
    Friend WithEvents PnlField4 As System.Windows.Forms.Panel
    Friend WithEvents LblField4Value As System.Windows.Forms.Label
    Friend WithEvents LblField4 As System.Windows.Forms.Label
    Friend WithEvents PnlField3 As System.Windows.Forms.Panel
    Friend WithEvents LblField3Value As System.Windows.Forms.Label
    Friend WithEvents LblField3 As System.Windows.Forms.Label
    Friend WithEvents PnlField2 As System.Windows.Forms.Panel
    Friend WithEvents LblField2Value As System.Windows.Forms.Label
    Friend WithEvents LblField2 As System.Windows.Forms.Label
    Friend WithEvents PnlField1 As System.Windows.Forms.Panel
    Friend WithEvents LblField1Value As System.Windows.Forms.Label
    Friend WithEvents LblField1 As System.Windows.Forms.Label
    Friend WithEvents PnlQtyRemaining As System.Windows.Forms.Panel
    Friend WithEvents LblQtyRemainingValue As System.Windows.Forms.Label
    Friend WithEvents LblQtyRemaining As System.Windows.Forms.Label
    Friend WithEvents PnlQtyPicked As System.Windows.Forms.Panel
    Friend WithEvents LblQtyPickedValue As System.Windows.Forms.Label
    Friend WithEvents LblQtyPicked As System.Windows.Forms.Label
    Friend WithEvents PnlQtyOrder As System.Windows.Forms.Panel
    Friend WithEvents LblQtyOrderValue As System.Windows.Forms.Label
    Friend WithEvents LblQtyOrder As System.Windows.Forms.Label
    Friend WithEvents PnlWieght As System.Windows.Forms.Panel
    Friend WithEvents LblWeightValue As System.Windows.Forms.Label
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents PnlExpiryDate As System.Windows.Forms.Panel
    Friend WithEvents LblExpiryDateValue As System.Windows.Forms.Label
    Friend WithEvents LblExpiryDate As System.Windows.Forms.Label
    Friend WithEvents PnlCreatedDate As System.Windows.Forms.Panel
    Friend WithEvents LblCreatedDateValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedDate As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlSerial As System.Windows.Forms.Panel
    Friend WithEvents LblSerialValue As System.Windows.Forms.Label
    Friend WithEvents LblSerial As System.Windows.Forms.Label
    Friend WithEvents PnlLot As System.Windows.Forms.Panel
    Friend WithEvents LblLotValue As System.Windows.Forms.Label
    Friend WithEvents Lbllot As System.Windows.Forms.Label
    Friend WithEvents PnlQtyPending As System.Windows.Forms.Panel
    Friend WithEvents LblQtyPendigValue As System.Windows.Forms.Label
    Friend WithEvents LblQtyPending As System.Windows.Forms.Label
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    ''' <summary>
    ''' Despite the Lbl prefix, this is a TextBox rather than a Label. Code that casts it to Label,
    ''' or assumes Label behaviour, would fail.
    ''' </summary>
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlSkuConfirm As System.Windows.Forms.Panel
    Friend WithEvents txtSkuConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlCode As System.Windows.Forms.Panel
    Friend WithEvents LblSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlLocationConfirm As System.Windows.Forms.Panel
    ''' <summary>
    ''' The location confirmation uses the custom LocationInputControl type, while the LPN and SKU
    ''' confirmations are plain TextBoxes. Handlers written for one cannot assume the other's
    ''' members.
    ''' </summary>
    Friend WithEvents txtLocationConfirm As LocationInputControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents PnlLpnConfirm As System.Windows.Forms.Panel
    Friend WithEvents txtLpnConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents LblLpnValue As System.Windows.Forms.Label
    Friend WithEvents LblLpn As System.Windows.Forms.Label
    Friend WithEvents PnlButtonsSku As System.Windows.Forms.Panel
    Friend WithEvents PnlButtonNavigator As System.Windows.Forms.Panel
    ''' <summary>
    ''' This label sits in the same navigator panel as BtnNext and BtnPrevious.
    ''' </summary>
    Friend WithEvents LblCurrentLineNav As System.Windows.Forms.Label
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

#Region "Private Declarations"
    ''' <summary>
    ''' Object fields start as Nothing, so any code that reads them before they are assigned must
    ''' check for Nothing.
    ''' </summary>
    Private Item As VmtItemsVo4SDO

    Private Task As VmtTasksVo1SDO
    Private PickingTask As VobPickingTaskVo3SDO
    ''' <summary>
    ''' PickingLine is typed VobPickingTasklinesVo2SDO, but the PickingTaskLines array holds
    ''' VobPickingTasklinesVo1SDO. An array element cannot be stored here without a conversion.
    ''' </summary>
    Private PickingLine As VobPickingTasklinesVo2SDO
    ''' <summary>
    ''' Being a Long value type, LpnId starts at 0 rather than Nothing.
    ''' </summary>
    Private LpnId As Long
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, but codigo and Code are distinct names, so
    ''' the two fields do not collide.
    ''' </summary>
    Private codigo As String

    ' Items To fetch from the database
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Both values are Const and fixed at compile time. Changing the fetch window means rebuilding:
    ''' a start of 0 with a size of 5 spans positions 0 through 4.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' As an Integer field, CurrentIndex starts at 0, which points at the first element once
    ''' PickingTaskLines is filled.
    ''' </summary>
    Private CurrentIndex As Integer

    'Uom values

    'comunicacion con servidor
    Private mBW As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' The array is Nothing until assigned, so reading its Length or indexing it before then
    ''' throws.
    ''' </summary>
    Private PickingTaskLines As VobPickingTasklinesVo1SDO()
    Private Code As String

#End Region

End Class

Imports System
Imports System.data
#If Not DeviceBuild Then
Imports System.Data.SqlClient
#Else
Imports System.Data.SqlServerCe
#End If
Imports System.Resources

Partial Public Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each control is declared WithEvents so handlers can attach with Handles clauses, and
    ''' assigning a new instance to a field moves those handlers onto it. Friend scope lets any code
    ''' in this assembly reach these controls. Renaming a field means changing every Handles clause
    ''' and reference that uses that exact spelling.
    ''' </summary>
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LblTaskPercent As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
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
    ''' Declared as a TextBox despite the Lbl prefix, so code that reads or sets it works against
    ''' TextBox members, not Label ones.
    ''' </summary>
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlSkuConfirm As System.Windows.Forms.Panel
    ''' <summary>
    ''' The product scan field is a plain TextBox, while the location scan field is an
    ''' DalvoDex.LocationInputControl, so code written for one scan field cannot be reused unchanged
    ''' for the other.
    ''' </summary>
    Friend WithEvents txtSkuConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlCode As System.Windows.Forms.Panel
    Friend WithEvents LblSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlLocationConfirm As System.Windows.Forms.Panel
    Friend WithEvents txtLocationConfirm As DalvoDex.LocationInputControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents PnlLpnConfirm As System.Windows.Forms.Panel
End Class

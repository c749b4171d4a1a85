' Declares the designer-maintained half of a Windows Forms form: the control fields for its
' panels, tabs, labels, text boxes, menus and navigation buttons, plus a Dispose override and a
' set of private state fields. Nearly every control field is Friend WithEvents, so handlers
' written with Handles clauses bind to whatever instance the field holds and follow it if the
' field is reassigned. The state fields have no initializers. Reference-typed ones, such as the
' task, picking task, picking line, item, serial number list and line array, start as Nothing, and
' the numeric ones start at zero until some code assigns them. Two Integer constants and a
' background worker field make up the rest of the state.
Imports DalvoDex.BrireRa
Imports System.Data.SqlServerCe
Imports DalvoDex.StockControlGlobals
Imports DalvoDex.CompatibleSW
Imports System.Collections.Generic
Imports DalvoDexMobile.Log

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call; on the finalizer path it is
        ' False, and the container is left alone because its members may already have been
        ' finalized. AndAlso short-circuits, so a form whose container was never created skips the
        ' call instead of failing on Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the form's own window and
        ' its child controls are still released on both the explicit and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unlike the other control fields, this menu is Private and not WithEvents, so no Handles
    ''' clause can attach to its events and code outside this class cannot reach it.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form. Assigning a new instance to one of these WithEvents fields detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PnlButtonsSku As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PnlDetailLines As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigatorOver As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskPercent As System.Windows.Forms.Label
    Friend WithEvents PnlLine1 As System.Windows.Forms.Panel
    Friend WithEvents PnlLine1_3 As System.Windows.Forms.Panel
    Friend WithEvents LblLineDescription1 As System.Windows.Forms.Label
    Friend WithEvents PnlLine1_2 As System.Windows.Forms.Panel
    Friend WithEvents LblLineLocation1 As System.Windows.Forms.Label
    Friend WithEvents LblLineLpn1 As System.Windows.Forms.Label
    Friend WithEvents LblPnlTask2 As System.Windows.Forms.Label
    Friend WithEvents PnlLine1_1 As System.Windows.Forms.Panel
    Friend WithEvents LblLineSku1 As System.Windows.Forms.Label
    Friend WithEvents LblLineField11 As System.Windows.Forms.Label
    Friend WithEvents LblLineNumber1 As System.Windows.Forms.Label
    Friend WithEvents LblTaskLine As System.Windows.Forms.Label
    Friend WithEvents PnlNavigatorSearch As System.Windows.Forms.Panel
    Friend WithEvents TxtPickingListSearch As System.Windows.Forms.TextBox
    Friend WithEvents LblPickingListSearch As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MISelectLine As System.Windows.Forms.MenuItem
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskQtyEa As System.Windows.Forms.Label
    Friend WithEvents PnlButtonNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblCurrentLineNav As System.Windows.Forms.Label
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlLot As System.Windows.Forms.Panel
    Friend WithEvents LblLotValue As System.Windows.Forms.Label
    Friend WithEvents Lbllot As System.Windows.Forms.Label
    Friend WithEvents PnlQtyPicking As System.Windows.Forms.Panel
    Friend WithEvents TxtQtyPack As System.Windows.Forms.TextBox
    Friend WithEvents LblQtyPicking As System.Windows.Forms.Label
    Friend WithEvents PnlQtyPending As System.Windows.Forms.Panel
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlCode As System.Windows.Forms.Panel
    Friend WithEvents LblSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents LblLpnValue As System.Windows.Forms.Label
    Friend WithEvents LblLpn As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MitLpnChange As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PnlSerial As System.Windows.Forms.Panel
    Friend WithEvents LblSerialValue As System.Windows.Forms.Label
    Friend WithEvents LblSerial As System.Windows.Forms.Label
    Friend WithEvents PnlSkuConfirm As System.Windows.Forms.Panel
    Friend WithEvents txtSkuConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlCreatedDate As System.Windows.Forms.Panel
    Friend WithEvents LblCreatedDateValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedDate As System.Windows.Forms.Label
    Friend WithEvents PnlLocationConfirm As System.Windows.Forms.Panel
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
    Friend WithEvents PnlLpnConfirm As System.Windows.Forms.Panel
    Friend WithEvents txtLpnConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the only control field whose type comes from the DalvoDex namespace rather than
    ''' System.Windows.Forms, so its members and events are those of that type, not those of a
    ''' standard TextBox.
    ''' </summary>
    Friend WithEvents txtLocationConfirm As DalvoDex.LocationInputControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MitReasignarFrm As System.Windows.Forms.MenuItem
    Friend WithEvents MitLpiChange As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents LnkCantidad As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents LblQtyPending As System.Windows.Forms.Label
    Friend WithEvents CmbUoms As System.Windows.Forms.ComboBox
    Friend WithEvents LblUomPack As System.Windows.Forms.Label
    Friend WithEvents LblQtyPendigValue As System.Windows.Forms.Label
    Friend WithEvents PnlLoteSerial As System.Windows.Forms.Panel
    Friend WithEvents LblLote As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds Nothing until assigned, so any member access before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim Item As VmtItemsVo4SDO

    ''' <summary>
    ''' These three references are independent fields: assigning one does not set the others, and
    ''' each stays Nothing until it is given its own value.
    ''' </summary>
    Dim Task As VmtTasksVo1SDO
    Dim PickingTask As VobPickingTaskVo3SDO
    Dim PickingLine As VobPickingTasklinesVo2SDO

    ''' <summary>
    ''' A Long field starts at 0. Until it is assigned, this field alone cannot distinguish an unset
    ''' id from an id of 0.
    ''' </summary>
    Dim LpnId As Long

    ''' <summary>
    ''' Visual Basic names are case-insensitive, so codigo and the later Code field are separate
    ''' only because they are spelled differently. Both String fields start as Nothing.
    ''' </summary>
    Dim codigo As String

    ''' <summary>
    ''' Const values are fixed at compile time and substituted at each use, so FetchStart (0) and
    ''' FetchSize (5) cannot change at run time, and altering either one needs a rebuild.
    ''' </summary>
    Const FetchStart As Integer = 0
    Const FetchSize As Integer = 5
    ''' <summary>
    ''' Starts at 0, the same value as FetchStart, until some code assigns it.
    ''' </summary>
    Dim CurrentIndex As Integer
    ''' <summary>
    ''' The list starts as Nothing, so it has to be created with New List(Of String) before Add,
    ''' Count or a For Each can be used on it.
    ''' </summary>
    Dim SerialNumbers As List(Of String)
    '-----------------------------------------------
    '      Atributos de la clase                   
    '-----------------------------------------------
    '-----------------------------------------------
    '      Atributos de la clase                   
    '-----------------------------------------------
    '      Atributos de la clase                   
    '-----------------------------------------------
    Dim mBW As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' The array starts as Nothing, not as an empty array, so reading Length or looping over it
    ''' raises a NullReferenceException until an array is assigned. Its element type,
    ''' VobPickingTasklinesVo1SDO, is a different type name from the VobPickingTasklinesVo2SDO held
    ''' in PickingLine.
    ''' </summary>
    Dim PickingTaskLines() As VobPickingTasklinesVo1SDO
    Dim Code As String
End Class

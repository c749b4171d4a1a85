<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TasksFrm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TasksFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.QueryLpn = New System.Windows.Forms.MenuItem()
        Me.QueryLocation = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.FnPutawayManual = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ContextMenuTask1 = New System.Windows.Forms.ContextMenu()
        Me.MitStart = New System.Windows.Forms.MenuItem()
        Me.MISplit1 = New System.Windows.Forms.MenuItem()
        Me.MitPause = New System.Windows.Forms.MenuItem()
        Me.MitResume = New System.Windows.Forms.MenuItem()
        Me.MISplit2 = New System.Windows.Forms.MenuItem()
        Me.MitComplete = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.ContextMenuTaskSync = New System.Windows.Forms.ContextMenu()
        Me.MitRefresh = New System.Windows.Forms.MenuItem()
        Me.PanelHeaderTareas = New System.Windows.Forms.Panel()
        Me.LblTaskSyncDate = New System.Windows.Forms.Label()
        Me.PnlTasks = New System.Windows.Forms.Panel()
        Me.PnlTask1 = New System.Windows.Forms.Panel()
        Me.PnlTask1_3 = New System.Windows.Forms.Panel()
        Me.LblTaskNotes1 = New System.Windows.Forms.Label()
        Me.LblElapsedTime1 = New System.Windows.Forms.Label()
        Me.LblTaskdate1 = New System.Windows.Forms.Label()
        Me.PnlTask1_2 = New System.Windows.Forms.Panel()
        Me.LblTaskDescription1 = New System.Windows.Forms.Label()
        Me.LblPnlTask2 = New System.Windows.Forms.Label()
        Me.PnlTask1_1 = New System.Windows.Forms.Panel()
        Me.LblTaskName1 = New System.Windows.Forms.Label()
        Me.LblTaskPriority1 = New System.Windows.Forms.Label()
        Me.LblTaskState1 = New System.Windows.Forms.Label()
        Me.LblTaskLine = New System.Windows.Forms.Label()
        Me.PnlNavigatorOver = New System.Windows.Forms.Panel()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRangeLpn = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnMoreLpn = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.PnlNavigatorSearch = New System.Windows.Forms.Panel()
        Me.CmbTaskType = New System.Windows.Forms.ComboBox()
        Me.LblPickingListSearch = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.PanelHeaderTareas.SuspendLayout()
        Me.PnlTasks.SuspendLayout()
        Me.PnlTask1.SuspendLayout()
        Me.PnlTask1_3.SuspendLayout()
        Me.PnlTask1_2.SuspendLayout()
        Me.PnlTask1_1.SuspendLayout()
        Me.PnlNavigatorOver.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlNavigatorSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.Text = "Opciones"
        '
        'MenuItem4
        '
        Me.MenuItem4.MenuItems.Add(Me.QueryLpn)
        Me.MenuItem4.MenuItems.Add(Me.QueryLocation)
        Me.MenuItem4.Text = "Consultar"
        '
        'QueryLpn
        '
        Me.QueryLpn.Text = "LPN"
        '
        'QueryLocation
        '
        Me.QueryLocation.Text = "Localización"
        '
        'MenuItem6
        '
        Me.MenuItem6.MenuItems.Add(Me.FnPutawayManual)
        Me.MenuItem6.Text = "Funciones"
        '
        'FnPutawayManual
        '
        Me.FnPutawayManual.Text = "Almacenamiento"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.PictureBox1)
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(85, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 13)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(238, 12)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(122, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(115, 12)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ContextMenuTask1
        '
        Me.ContextMenuTask1.MenuItems.Add(Me.MitStart)
        Me.ContextMenuTask1.MenuItems.Add(Me.MISplit1)
        Me.ContextMenuTask1.MenuItems.Add(Me.MitPause)
        Me.ContextMenuTask1.MenuItems.Add(Me.MitResume)
        Me.ContextMenuTask1.MenuItems.Add(Me.MISplit2)
        Me.ContextMenuTask1.MenuItems.Add(Me.MitComplete)
        Me.ContextMenuTask1.MenuItems.Add(Me.MenuItem3)
        '
        'MitStart
        '
        Me.MitStart.Text = "START"
        '
        'MISplit1
        '
        Me.MISplit1.Text = "-"
        '
        'MitPause
        '
        Me.MitPause.Text = "PAUSE"
        '
        'MitResume
        '
        Me.MitResume.Text = "RESUME"
        '
        'MISplit2
        '
        Me.MISplit2.Text = "-"
        '
        'MitComplete
        '
        Me.MitComplete.Text = "COMPLETE"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'ContextMenuTaskSync
        '
        Me.ContextMenuTaskSync.MenuItems.Add(Me.MitRefresh)
        '
        'MitRefresh
        '
        Me.MitRefresh.Text = "REFRESH"
        '
        'PanelHeaderTareas
        '
        Me.PanelHeaderTareas.BackColor = System.Drawing.Color.LightSlateGray
        Me.PanelHeaderTareas.ContextMenu = Me.ContextMenuTaskSync
        Me.PanelHeaderTareas.Controls.Add(Me.LblTaskSyncDate)
        Me.PanelHeaderTareas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelHeaderTareas.Location = New System.Drawing.Point(0, 238)
        Me.PanelHeaderTareas.Name = "PanelHeaderTareas"
        Me.PanelHeaderTareas.Size = New System.Drawing.Size(240, 30)
        '
        'LblTaskSyncDate
        '
        Me.LblTaskSyncDate.ContextMenu = Me.ContextMenuTaskSync
        Me.LblTaskSyncDate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblTaskSyncDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskSyncDate.ForeColor = System.Drawing.Color.White
        Me.LblTaskSyncDate.Location = New System.Drawing.Point(0, 6)
        Me.LblTaskSyncDate.Name = "LblTaskSyncDate"
        Me.LblTaskSyncDate.Size = New System.Drawing.Size(240, 24)
        Me.LblTaskSyncDate.Text = "Actualizado 19/06/2013 13:42"
        Me.LblTaskSyncDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlTasks
        '
        Me.PnlTasks.AutoScroll = True
        Me.PnlTasks.Controls.Add(Me.PnlTask1)
        Me.PnlTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTasks.Location = New System.Drawing.Point(0, 30)
        Me.PnlTasks.Name = "PnlTasks"
        Me.PnlTasks.Size = New System.Drawing.Size(240, 158)
        '
        'PnlTask1
        '
        Me.PnlTask1.BackColor = System.Drawing.Color.LightYellow
        Me.PnlTask1.ContextMenu = Me.ContextMenuTask1
        Me.PnlTask1.Controls.Add(Me.PnlTask1_3)
        Me.PnlTask1.Controls.Add(Me.PnlTask1_2)
        Me.PnlTask1.Controls.Add(Me.PnlTask1_1)
        Me.PnlTask1.Controls.Add(Me.LblTaskLine)
        Me.PnlTask1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTask1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTask1.Name = "PnlTask1"
        Me.PnlTask1.Size = New System.Drawing.Size(240, 54)
        Me.PnlTask1.Visible = False
        '
        'PnlTask1_3
        '
        Me.PnlTask1_3.BackColor = System.Drawing.Color.Transparent
        Me.PnlTask1_3.ContextMenu = Me.ContextMenuTask1
        Me.PnlTask1_3.Controls.Add(Me.LblTaskNotes1)
        Me.PnlTask1_3.Controls.Add(Me.LblElapsedTime1)
        Me.PnlTask1_3.Controls.Add(Me.LblTaskdate1)
        Me.PnlTask1_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTask1_3.Location = New System.Drawing.Point(0, 32)
        Me.PnlTask1_3.Name = "PnlTask1_3"
        Me.PnlTask1_3.Size = New System.Drawing.Size(240, 16)
        '
        'LblTaskNotes1
        '
        Me.LblTaskNotes1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskNotes1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskNotes1.ForeColor = System.Drawing.Color.DimGray
        Me.LblTaskNotes1.Location = New System.Drawing.Point(138, 0)
        Me.LblTaskNotes1.Name = "LblTaskNotes1"
        Me.LblTaskNotes1.Size = New System.Drawing.Size(102, 16)
        Me.LblTaskNotes1.Text = "MUELLE 1"
        Me.LblTaskNotes1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblElapsedTime1
        '
        Me.LblElapsedTime1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblElapsedTime1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblElapsedTime1.ForeColor = System.Drawing.Color.Maroon
        Me.LblElapsedTime1.Location = New System.Drawing.Point(80, 0)
        Me.LblElapsedTime1.Name = "LblElapsedTime1"
        Me.LblElapsedTime1.Size = New System.Drawing.Size(54, 16)
        Me.LblElapsedTime1.Text = "88:88:88"
        Me.LblElapsedTime1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblTaskdate1
        '
        Me.LblTaskdate1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTaskdate1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblTaskdate1.ForeColor = System.Drawing.Color.DimGray
        Me.LblTaskdate1.Location = New System.Drawing.Point(0, 0)
        Me.LblTaskdate1.Name = "LblTaskdate1"
        Me.LblTaskdate1.Size = New System.Drawing.Size(80, 16)
        Me.LblTaskdate1.Text = "29/09/2099 00:09"
        '
        'PnlTask1_2
        '
        Me.PnlTask1_2.BackColor = System.Drawing.Color.Transparent
        Me.PnlTask1_2.ContextMenu = Me.ContextMenuTask1
        Me.PnlTask1_2.Controls.Add(Me.LblTaskDescription1)
        Me.PnlTask1_2.Controls.Add(Me.LblPnlTask2)
        Me.PnlTask1_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTask1_2.Location = New System.Drawing.Point(0, 17)
        Me.PnlTask1_2.Name = "PnlTask1_2"
        Me.PnlTask1_2.Size = New System.Drawing.Size(240, 15)
        '
        'LblTaskDescription1
        '
        Me.LblTaskDescription1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTaskDescription1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblTaskDescription1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTaskDescription1.Location = New System.Drawing.Point(8, 0)
        Me.LblTaskDescription1.Name = "LblTaskDescription1"
        Me.LblTaskDescription1.Size = New System.Drawing.Size(232, 15)
        Me.LblTaskDescription1.Text = "Comercial Ejemplo"
        '
        'LblPnlTask2
        '
        Me.LblPnlTask2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblPnlTask2.Location = New System.Drawing.Point(0, 0)
        Me.LblPnlTask2.Name = "LblPnlTask2"
        Me.LblPnlTask2.Size = New System.Drawing.Size(8, 15)
        '
        'PnlTask1_1
        '
        Me.PnlTask1_1.BackColor = System.Drawing.Color.Transparent
        Me.PnlTask1_1.ContextMenu = Me.ContextMenuTask1
        Me.PnlTask1_1.Controls.Add(Me.LblTaskName1)
        Me.PnlTask1_1.Controls.Add(Me.LblTaskPriority1)
        Me.PnlTask1_1.Controls.Add(Me.LblTaskState1)
        Me.PnlTask1_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTask1_1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTask1_1.Name = "PnlTask1_1"
        Me.PnlTask1_1.Size = New System.Drawing.Size(240, 17)
        '
        'LblTaskName1
        '
        Me.LblTaskName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTaskName1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskName1.Location = New System.Drawing.Point(0, 0)
        Me.LblTaskName1.Name = "LblTaskName1"
        Me.LblTaskName1.Size = New System.Drawing.Size(188, 17)
        Me.LblTaskName1.Text = "Pallet Complete Task 9"
        '
        'LblTaskPriority1
        '
        Me.LblTaskPriority1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskPriority1.ForeColor = System.Drawing.Color.DimGray
        Me.LblTaskPriority1.Location = New System.Drawing.Point(188, 0)
        Me.LblTaskPriority1.Name = "LblTaskPriority1"
        Me.LblTaskPriority1.Size = New System.Drawing.Size(28, 17)
        Me.LblTaskPriority1.Text = "(10)"
        '
        'LblTaskState1
        '
        Me.LblTaskState1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskState1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskState1.Location = New System.Drawing.Point(216, 0)
        Me.LblTaskState1.Name = "LblTaskState1"
        Me.LblTaskState1.Size = New System.Drawing.Size(24, 17)
        Me.LblTaskState1.Text = "AC"
        Me.LblTaskState1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblTaskLine
        '
        Me.LblTaskLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblTaskLine.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskLine.Location = New System.Drawing.Point(0, 38)
        Me.LblTaskLine.Name = "LblTaskLine"
        Me.LblTaskLine.Size = New System.Drawing.Size(240, 16)
        Me.LblTaskLine.Text = "__________________________________"
        Me.LblTaskLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlNavigatorOver
        '
        Me.PnlNavigatorOver.Controls.Add(Me.PnlNavigator)
        Me.PnlNavigatorOver.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorOver.Location = New System.Drawing.Point(0, 212)
        Me.PnlNavigatorOver.Name = "PnlNavigatorOver"
        Me.PnlNavigatorOver.Size = New System.Drawing.Size(240, 26)
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRange)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 2)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 24)
        '
        'LblRangeLpn
        '
        Me.LblRangeLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRangeLpn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblRangeLpn.ForeColor = System.Drawing.Color.Gray
        Me.LblRangeLpn.Location = New System.Drawing.Point(57, 0)
        Me.LblRangeLpn.Name = "LblRangeLpn"
        Me.LblRangeLpn.Size = New System.Drawing.Size(123, 16)
        Me.LblRangeLpn.Text = "0 - 0 de 0"
        Me.LblRangeLpn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnMoreLpn)
        Me.Panel3.Controls.Add(Me.BtnRefresh)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(57, 24)
        '
        'BtnMoreLpn
        '
        Me.BtnMoreLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMoreLpn.Location = New System.Drawing.Point(0, 0)
        Me.BtnMoreLpn.Name = "BtnMoreLpn"
        Me.BtnMoreLpn.Size = New System.Drawing.Size(27, 24)
        Me.BtnMoreLpn.TabIndex = 3
        Me.BtnMoreLpn.Text = " ^ "
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.Location = New System.Drawing.Point(27, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(30, 24)
        Me.BtnRefresh.TabIndex = 0
        Me.BtnRefresh.Text = "*"
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRange.Location = New System.Drawing.Point(180, 0)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(30, 24)
        Me.BtnPreviousRange.TabIndex = 25
        Me.BtnPreviousRange.Text = "<"
        '
        'BtnNextRange
        '
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextRange.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(30, 24)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        '
        'PnlNavigatorSearch
        '
        Me.PnlNavigatorSearch.Controls.Add(Me.CmbTaskType)
        Me.PnlNavigatorSearch.Controls.Add(Me.LblPickingListSearch)
        Me.PnlNavigatorSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorSearch.Location = New System.Drawing.Point(0, 188)
        Me.PnlNavigatorSearch.Name = "PnlNavigatorSearch"
        Me.PnlNavigatorSearch.Size = New System.Drawing.Size(240, 24)
        Me.PnlNavigatorSearch.Visible = False
        '
        'CmbTaskType
        '
        Me.CmbTaskType.Location = New System.Drawing.Point(82, 0)
        Me.CmbTaskType.Name = "CmbTaskType"
        Me.CmbTaskType.Size = New System.Drawing.Size(150, 23)
        Me.CmbTaskType.TabIndex = 3
        '
        'LblPickingListSearch
        '
        Me.LblPickingListSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblPickingListSearch.Location = New System.Drawing.Point(0, 0)
        Me.LblPickingListSearch.Name = "LblPickingListSearch"
        Me.LblPickingListSearch.Size = New System.Drawing.Size(76, 24)
        Me.LblPickingListSearch.Text = "Buscar"
        Me.LblPickingListSearch.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TasksFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlTasks)
        Me.Controls.Add(Me.PnlNavigatorSearch)
        Me.Controls.Add(Me.PnlNavigatorOver)
        Me.Controls.Add(Me.PanelHeaderTareas)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "TasksFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PanelHeaderTareas.ResumeLayout(False)
        Me.PnlTasks.ResumeLayout(False)
        Me.PnlTask1.ResumeLayout(False)
        Me.PnlTask1_3.ResumeLayout(False)
        Me.PnlTask1_2.ResumeLayout(False)
        Me.PnlTask1_1.ResumeLayout(False)
        Me.PnlNavigatorOver.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PnlNavigatorSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuTask1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MitStart As System.Windows.Forms.MenuItem
    Friend WithEvents MitPause As System.Windows.Forms.MenuItem
    Friend WithEvents MitComplete As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenuTaskSync As System.Windows.Forms.ContextMenu
    Friend WithEvents MitRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents MitResume As System.Windows.Forms.MenuItem
    Friend WithEvents MISplit1 As System.Windows.Forms.MenuItem
    Friend WithEvents MISplit2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelHeaderTareas As System.Windows.Forms.Panel
    Friend WithEvents LblTaskSyncDate As System.Windows.Forms.Label
    Friend WithEvents PnlTasks As System.Windows.Forms.Panel
    Friend WithEvents PnlTask1 As System.Windows.Forms.Panel
    Friend WithEvents PnlTask1_3 As System.Windows.Forms.Panel
    Friend WithEvents LblElapsedTime1 As System.Windows.Forms.Label
    Friend WithEvents LblTaskdate1 As System.Windows.Forms.Label
    Friend WithEvents PnlTask1_2 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskDescription1 As System.Windows.Forms.Label
    Friend WithEvents LblPnlTask2 As System.Windows.Forms.Label
    Friend WithEvents PnlTask1_1 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskPriority1 As System.Windows.Forms.Label
    Friend WithEvents LblTaskState1 As System.Windows.Forms.Label
    Friend WithEvents LblTaskLine As System.Windows.Forms.Label
    Friend WithEvents LblTaskNotes1 As System.Windows.Forms.Label
    Friend WithEvents LblTaskName1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents QueryLpn As System.Windows.Forms.MenuItem
    Friend WithEvents QueryLocation As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents FnPutawayManual As System.Windows.Forms.MenuItem
    Friend WithEvents PnlNavigatorOver As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigatorSearch As System.Windows.Forms.Panel
    Friend WithEvents LblPickingListSearch As System.Windows.Forms.Label
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnMoreLpn As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents CmbTaskType As System.Windows.Forms.ComboBox
End Class

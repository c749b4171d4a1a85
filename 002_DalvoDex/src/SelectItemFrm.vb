' Modal picker that lists an array of objects in a grid and returns the object on the chosen row,
' or Nothing when cancelled. The constructor binds the array and its column style; ShowDialog
' blocks until OK or Cancel sets Value, then returns it.
Imports System.Windows.Forms

Public Class SelectItemFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result handed back by ShowDialog; set by the OK and Cancel handlers.
    ''' </summary>
    Private Value As Object


    Public Sub New(ByVal Title As String, ByVal Text As String, ByVal DataSource() As Object, ByVal Columns(,) As String, ByVal MappingName As String)
        InitializeComponent()

        SetResources(Title, Text)

        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.DataGrid1.DataSource = DataSource
        Util.AddCustomDataTableStyle(Me.DataGrid1, Columns, MappingName)
        ' Preselects the first row so OK returns it unchanged; skipped for an empty array.
        If DataSource.Length > 0 Then
            Me.DataGrid1.Select(0)
        End If
    End Sub

    Private Sub SetResources(ByVal Title As String, ByVal Text As String)
        Me.Text = My.Resources.MobileLang.AppName()
        Me.LblTitle.Text = Title
        Me.LblText.Text = Text

        Me.BtnOk.Text = My.Resources.MobileLang.AppOkBtn()
        Me.BtnCancel.Text = My.Resources.MobileLang.AppCancelBtn()
    End Sub


    ''' <summary>
    ''' Shadows, not overrides, so only a SelectItemFrm-typed reference gets the row object.
    ''' </summary>
    Public Shadows Function ShowDialog() As Object
        MyBase.ShowDialog()
        Return Value
    End Function



    Private Sub OK_Button_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Value = Me.DataGridGetCurrentRow
        Me.Close()
    End Sub

    Private Function DataGridGetCurrentRow() As Object
        Try
            If DataGrid1.CurrentRowIndex >= 0 Then
                Dim RowValues As Object
                ' Indexes the bound array, so CurrentRowIndex 2 returns DataSource(2); any
                ' exception yields Nothing.
                RowValues = CType(DataGrid1.DataSource, Object())(Me.DataGrid1.CurrentRowIndex)
                Return RowValues
            End If
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub Cancel_Button_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Value = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the whole current row highlighted as cells change.
    ''' </summary>
    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGrid1.CurrentCellChanged
        If Me.DataGrid1.CurrentRowIndex >= 0 Then
            Me.DataGrid1.Select(DataGrid1.CurrentRowIndex)
        End If
    End Sub

End Class

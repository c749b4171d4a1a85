' Modal dialog that reads a depot location from entered codes and returns the matching location
' record to the caller. Each Enter press trims the input and routes it. Rack-style codes go
' through a two-read pairing of a height label and a position label, which are combined into one
' location code. Other codes are looked up as entered when traffic areas or platforms are allowed.
' A successful lookup stores the record, closes the dialog with OK, and the shadowed ShowDialog
' hands that record back; readings carried between key presses live in form fields, so the order
' of reads matters.
Imports System.Text.RegularExpressions
Partial Public Class InputBoxLocationFrm
    Dim ServiceLocal As New ServiceLocal
    Dim VlyLocation As BrireRa.VlyLocationsVo1SDO
    ''' <summary>
    ''' Starts at its default, TlyRackPositions, and only a successful lookup changes it, which is
    ''' what lets the OK button close the dialog.
    ''' </summary>
    Private LocationType As LocationTypes
    ''' <summary>
    ''' Set once by the constructor; they decide which kinds of code the Enter handler accepts.
    ''' </summary>
    Dim AllowRackPosition, AllowTrafficArea, AllowPlatform As Boolean
    ''' <summary>
    ''' Trimmed text of the last Enter press; QueryRackPosition reads this field rather than its own
    ''' parameter.
    ''' </summary>
    Private RcpCode As String
    Private EtiquetaAltura As String
    Private EtiquetaPosicion As String

    Private Enum LocationTypes
        TlyRackPositions
        TlyTrafficAreas
        TlyPlatforms
        VlyRackPositionsVo4
    End Enum
    ''' <summary>
    ''' Constructor. Permite el control de lecturas al usar este formulario
    ''' </summary>
    ''' <param name="Text">Mensaje a mostrar</param>
    ''' <param name="AllowRackPosition">Permite añadir una posiciones de estanteria?</param>
    ''' <param name="AllowTrafficArea">Permite añadir una area de circulación?</param>
    ''' <param name="AllowPlatform">Permite añadir un andén?</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal text As String, ByVal AllowRackPosition As Boolean, ByVal AllowTrafficArea As Boolean, ByVal AllowPlatform As Boolean)
        InitializeComponent()
        LblCurrentUser.Text = ctx.TscUser.UsrName
        LblText.Text = text
        Me.AllowRackPosition = AllowRackPosition
        Me.AllowTrafficArea = AllowTrafficArea
        Me.AllowPlatform = AllowPlatform
        Cursor.Current = Cursors.Default
        SetResources()
    End Sub
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InputBoxLocationFrmTitleLbl
        OK_Button.Text = My.Resources.MobileLang.AppOkBtn
        Cancel_Button.Text = My.Resources.MobileLang.AppCancelBtn
    End Sub
    ''' <summary>
    ''' Hides the base ShowDialog so callers get the location record instead of a DialogResult. The
    ''' result is Nothing after a cancel, because every non-Nothing assignment of VlyLocation is
    ''' followed by closing with OK.
    ''' </summary>
    Public Shadows Function ShowDialog() As BrireRa.VlyLocationsVo1SDO
        MyBase.ShowDialog()
        Return VlyLocation
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' LocationType keeps its initial value until a lookup succeeds, so pressing OK before any
        ' valid reading only warns and leaves the dialog open.
        If LocationType = InputBoxLocationFrm.LocationTypes.TlyRackPositions Then
            MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmInvalidReadingAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub InputBoxLocationFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        TxtInput.Focus()
    End Sub
    ''' <summary>
    ''' Controla que tipo de dato se ha leido segun su etiqueta y controla la ubicación fisicamente seguun estos resultados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtInput_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInput.KeyUp
        Try
            ' Only Enter acts; other keys just edit the text, so each completed read is routed
            ' once.
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                RcpCode = Me.TxtInput.Text.Trim
                Cursor.Current = Cursors.WaitCursor
                ' An empty read returns here; the Finally block still restores the cursor.
                If RcpCode = String.Empty Then
                    Exit Sub
                End If
                ' Rack codes are ignored when rack positions are not allowed, and any other code
                ' when neither traffic areas nor platforms are. Otherwise it is looked up as typed.
                If IsRackPositionCode(RcpCode) Then
                    If AllowRackPosition Then
                        QueryRackPosition(RcpCode)
                    Else
                        TxtInput.Text = String.Empty
                    End If
                ElseIf AllowTrafficArea Or AllowPlatform Then
                    ' LECTURAS DE OTROS CODIGOS (ANALISIS DE ESTADOS, ETC...)

                    QueryLoacations(RcpCode)
                Else
                    TxtInput.Text = String.Empty
                End If

            End If
        Catch ex As Exception
            ' Any failure in routing, parsing or the service call ends here. The message is shown
            ' and the form is cleared for a fresh read.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            ClearForm()
            TxtInput.Focus()
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Shared, so a code can be classified without a form instance. Codes beginning with (91) count
    ''' as rack codes outright. Otherwise the regex, anchored only at the start, needs letters or
    ''' digits, dashes, digits, dashes and a digit 1 to 9: A12-03-1 and A12-03-1X match, A12-03-0
    ''' does not.
    ''' </summary>
    Public Shared Function IsRackPositionCode(ByVal Code As String) As Boolean
        Dim Pattern As String
        Dim Matches As MatchCollection
        If Code.StartsWith("(91)") Then
            ' Lectura de etiqueta de cliente FORMATO ANTIGUOPara vincular normalizar etiquetas
            Return True
        Else
            'Lectura de etiqueta de cliente FORMATO NUEVO - rack
            Pattern = "^[A-Z0-9a-z]+[-]+[0-9]+[-]+[1-9]"
            Matches = System.Text.RegularExpressions.Regex.Matches(Code, Pattern, System.Text.RegularExpressions.RegexOptions.IgnorePatternWhitespace)
            Return (Matches.Count > 0)
        End If
    End Function
    Private Sub ClearForm()
        VlyLocation = Nothing
        RcpCode = String.Empty
        EtiquetaAltura = String.Empty
        EtiquetaPosicion = String.Empty
        Me.TxtInput.Text = String.Empty
        TxtInput.Focus()
    End Sub
    ''' <summary>
    ''' Gestiona la lectura de posiciones de estanterias
    ''' </summary>
    ''' <param name="Code"></param>
    ''' <remarks></remarks>
    Dim Lectura1, Lectura2 As String
    Private Sub QueryRackPosition(ByVal Code As String)
        Dim Numero_de_Orden_Altura, Numero_de_Orden_Bloque, Numero_de_Orden_Nivel As Long
        Dim CodigoCompleto, Numero_de_Orden_Estanteria As String
        Try
            ' The first read is remembered and the text box is left as is, so the next read
            ' follows it in the same text. For example, after A12-03-1, reading (91)05 gives
            ' A12-03-1(91)05, which contains Lectura1, so Lectura2 becomes (91)05.
            If Lectura1 = String.Empty Then
                Lectura1 = RcpCode
                Exit Sub
            ElseIf Lectura2 = String.Empty And RcpCode.Contains(Lectura1) Then
                Lectura2 = RcpCode.Remove(RcpCode.IndexOf(Lectura1), Lectura1.Length)
                TxtInput.Text = String.Empty
            Else
                Lectura1 = RcpCode
                Lectura2 = String.Empty
                VlyLocation = Nothing
                Exit Sub
            End If
            ' Reading the same label twice, as in A12-03-1A12-03-1, leaves a remainder equal to
            ' Lectura1.
            If Lectura1 = Lectura2 Then
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmDuplicateAlert, _
                    My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtInput.Text = String.Empty
                Exit Sub
            End If
            Dim pos_paranteis_rcp1, pos_paranthesi_rcp1 As Integer
            Dim pos_paranteis_rcp2, pos_paranthesi_rcp2 As Integer
            VlyLocation = Nothing
            Dim RcP1 As String = String.Empty
            Dim Rcp2 As String = String.Empty
            ' Readings are sorted by content, not by read order: a ) marks the height label
            ' (RcP1), otherwise a - marks the position label (Rcp2), and a reading with neither is
            ' rejected.
            pos_paranteis_rcp1 = Lectura1.ToLower().IndexOf(")")
            pos_paranthesi_rcp1 = Lectura1.ToLower().IndexOf("-")
            If pos_paranteis_rcp1 >= 0 Then
                RcP1 = Lectura1
            ElseIf pos_paranthesi_rcp1 >= 0 Then
                Rcp2 = Lectura1
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmRcp1NotMatchAlert, _
                 My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtInput.Text = String.Empty
                Exit Sub
            End If
            ' If both readings are of one kind, the second overwrites the first and the other part
            ' stays empty, so the parsing below throws into the Enter handler's catch.
            pos_paranteis_rcp2 = Lectura2.ToLower().IndexOf(")")
            pos_paranthesi_rcp2 = Lectura2.ToLower().IndexOf("-")
            If pos_paranteis_rcp2 >= 0 Then
                RcP1 = Lectura2
            ElseIf pos_paranthesi_rcp2 >= 0 Then
                Rcp2 = Lectura2
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmRcp2NotMatchAlert, _
                    My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtInput.Text = String.Empty
                Exit Sub
            End If
            ' When WorkOffline is set nothing is looked up, leaving VlyLocation Nothing and the
            ' dialog open.
            If Not WorkOffline Then

                ' Example: Rcp2 A12-03-2 and RcP1 (91)05 give shelf A12, level 3, height 5 and
                ' block 2, so the code is A12-3-5-2; with block 1 it would be A12-3-5. Long.Parse
                ' drops leading zeros and throws on non-numeric parts.
                Numero_de_Orden_Estanteria = Rcp2.Split("-"c)(0)
                Numero_de_Orden_Nivel = Long.Parse(Rcp2.Split("-"c)(1))
                Numero_de_Orden_Altura = Long.Parse(RcP1.Remove(0, RcP1.IndexOf(")") + 1))
                Numero_de_Orden_Bloque = Long.Parse(Rcp2.Split("-"c)(2))
                CodigoCompleto = Numero_de_Orden_Estanteria & "-" & Numero_de_Orden_Nivel & "-" & Numero_de_Orden_Altura
                If Numero_de_Orden_Bloque > 1 Then
                    CodigoCompleto = CodigoCompleto & "-" & Numero_de_Orden_Bloque
                End If
                QueryLoacations(CodigoCompleto)
            End If
        Catch ex As Exception
            ' Rethrown so the Enter handler reports it and clears the form.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Consulta la ubicación, si existe la carga
    ''' </summary>
    ''' <param name="Code">Numero de orden (Estanteria, nivel, altura, etc...)</param>
    ''' <remarks></remarks>
    Private Sub QueryLoacations(ByRef Code As String)
        VlyLocation = _
        ServiceMobile.findVlyLocationsVo1ByCodeCriteria(Code, ctx.TmtDepot.DptId)
        ' With no match, the dialog stays open and the text is cleared for another read.
        If VlyLocation Is Nothing Then
            Cursor.Current = Cursors.Default
            MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmLocationsNotMatchAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtInput.Text = String.Empty
            TxtInput.Focus()
        Else
            ' Any successful lookup sets this value, whatever kind of code was read, and this
            ' value is what the OK button checks.
            LocationType = InputBoxLocationFrm.LocationTypes.TlyPlatforms

            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub
End Class

''' <summary>
''' Turns a scanned or typed code into a validated location. On Enter, TxtInput_KeyPress sends the
''' code to QueryLocations, or, for rack codes, lets QueryRackPosition pair two scans and build the
''' location code first. QueryLocations looks the code up through the mobile service for the current
''' depot. On a match it stores the code, sets the validated flag and shows the code in lblLocation
''' over the text box. LocationValidated is raised after a successful lookup or on empty input, and
''' TxtInput_LostFocus warns when unvalidated text is left behind.
''' </summary>
Public Class LocationInputControl

    Private Enum LocationTypes
        TlyRackPositions
        TlyTrafficAreas
        TlyPlatforms
        VlyRackPositionsVo4
    End Enum

#Region "Atributos de Clase"

    Dim ServiceLocal As New ServiceLocal
    ''' <summary>
    ''' Holds the result of the last lookup in QueryLocations; Nothing means no match, and every
    ''' reset clears it.
    ''' </summary>
    Dim VlyLocation As DalvoDex.BrireRa.VlyLocationsVo1SDO
    ''' <summary>
    ''' Only ever set to TlyPlatforms in the shown code, whatever kind of code matched.
    ''' </summary>
    Dim LocationType As LocationTypes
    Dim _AllowRackPosition As Boolean = True
    Dim _AllowTrafficArea As Boolean = True
    Dim _AllowPlatform As Boolean = True

    Dim RcpCode As String
    ''' <summary>
    ''' These are the first and second scans of a rack pair. Both start as Nothing, which VB
    ''' compares equal to String.Empty, and ClearForm and Initialize leave them untouched.
    ''' </summary>
    Dim Lectura1 As String
    Dim Lectura2 As String
    Dim EtiquetaAltura As String
    Dim EtiquetaPosicion As String

    Public Event LocationValidated(ByVal Code As String, ByVal Validated As Boolean)
    Public Event LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Dim _LocationCodeValidated As Boolean = False
    Dim _LocationValidating As Boolean = False
    Dim _LocationCode As String = String.Empty

    'Atributo de lectura/escritura para indicar si la ubicación ha sido validada
    Public Property LocationCodeValidated() As Boolean
        Get
            Return _LocationCodeValidated
        End Get

        Set(ByVal value As Boolean)
            _LocationCodeValidated = value
        End Set
    End Property

    'Atributo de lectura/escritura para indicar que se está validando la ubicación
    Public Property LocationValidating() As Boolean
        Get
            Return _LocationValidating
        End Get
        Set(ByVal value As Boolean)
            _LocationValidating = value
        End Set
    End Property


    'Atributo que proporciona el código de ubicación validado
    Public Overloads Property LocationCode() As Object
        Get
            Return _LocationCode
        End Get
        Set(ByVal value As Object)
            _LocationCode = value
        End Set
    End Property

    Public Property AllowRackPosition() As Boolean
        Get
            Return _AllowRackPosition
        End Get
        Set(ByVal value As Boolean)
            _AllowRackPosition = value
        End Set
    End Property

    Public Property AllowTrafficArea() As Boolean
        Get
            Return _AllowTrafficArea
        End Get
        Set(ByVal value As Boolean)
            _AllowTrafficArea = value
        End Set
    End Property

    Public Property AllowPlatform() As Boolean
        Get
            Return _AllowPlatform
        End Get
        Set(ByVal value As Boolean)
            _AllowPlatform = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return TxtInput.Text
        End Get
        Set(ByVal value As String)
            TxtInput.Text = value
        End Set
    End Property

    Public Overloads Sub Focus()
        Try
            TxtInput.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#End Region


#Region "Eventos"

    Private Sub TxtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInput.KeyPress
        Try
            ' Procesar key press sólo cuando presiona Enter
            Me._LocationValidating = True
            Me._LocationCodeValidated = False
            Me._LocationCode = String.Empty

            If e.KeyChar = vbCr Then

                RcpCode = TxtInput.Text.Trim

                'Premio de consolación por mostrar el puntero de trabajo al usuario
                Cursor.Current = Cursors.WaitCursor

                If RcpCode = String.Empty Then 'si la lectura es vacía, despachar el evento y salir del sub
                    RaiseEvent LocationValidated(_LocationCode, _LocationCodeValidated)
                    Exit Sub
                End If

                ' Primero validar que la lectura sea o no Rack+Altura/Posición sin Código de Barra
                If IsRackPositionCode(RcpCode) Then
                    ' Si es Código de Altura/Posición
                    If _AllowRackPosition Then
                        ' With AllowRackPosition False, rack codes are dropped: there is no lookup
                        ' and no event.
                        QueryRackPosition(RcpCode)
                    End If

                Else
                    'Revisar si el código existe en la Locaciones validas
                    QueryLocations(RcpCode)
                End If

                ' Nothing is raised after a failed lookup or after the first scan of a rack pair,
                ' since both leave _LocationCode empty.
                If Not String.IsNullOrEmpty(_LocationCode) Then RaiseEvent LocationValidated(_LocationCode, _LocationCodeValidated)

            End If

        Catch ex As Exception
            ' Exceptions rethrown by the query methods, such as Long.Parse failures, end up here;
            ' they are shown, then the form is cleared for a new scan.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            ClearForm()
            TxtInput.Focus()
        Finally
            _LocationValidating = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Only the start is anchored, so trailing text is allowed. For example, "A01-3-2" and
    ''' "A01-3-2(91)5" match, but "A01-3-0" does not, because the third part must begin with 1 to 9.
    ''' </summary>
    Public Shared Function IsRackPositionCode(ByVal Code As String) As Boolean
        Dim Matches As System.Text.RegularExpressions.MatchCollection

        If Code.StartsWith("(91)") Then
            Return True 'Es rack posición(T-CODES)
        End If

        Dim StrPatronAlturaPosicion As String

        StrPatronAlturaPosicion = "^[A-Z0-9a-z]+[-]+[0-9]+[-]+[1-9]"

        Matches = System.Text.RegularExpressions.Regex.Matches(Code, StrPatronAlturaPosicion, System.Text.RegularExpressions.RegexOptions.IgnorePatternWhitespace)

        Return Matches.Count > 0

    End Function

    ''' <summary>
    ''' Clears only the lookup result and the input; the validation flags are reset by Initialize
    ''' and the scan pair by QueryRackPosition.
    ''' </summary>
    Private Sub ClearForm()
        Me.VlyLocation = Nothing

        ' Limpiar campos
        RcpCode = String.Empty
        EtiquetaAltura = String.Empty
        EtiquetaPosicion = String.Empty

        Me.TxtInput.Text = String.Empty
        Me.TxtInput.Focus()
    End Sub

    ''' <summary>
    ''' Works as a two-scan state machine across Enter presses. The first call stores the scan and
    ''' returns; the second extracts the new scan and, when online, builds and looks up the location
    ''' code.
    ''' </summary>
    Private Sub QueryRackPosition(ByVal Code As String)
        Dim ItemNumber As Long
        Dim PalletCode As String
        Dim PalletSequence As Long
        Dim PalletItemLine As String
        Dim RackPlColumn As String
        Dim RackPsLine As String
        Dim Pos1 As Integer
        Dim Pos2 As Integer
        Dim PlSequence As Long

        'Search and enable the location with that location code
        Try

            ' The first scan stays in the text box, so the next Enter reads it plus the new scan.
            ' Because that combined text starts with the first scan, it still passes
            ' IsRackPositionCode.
            If Me.Lectura1 = String.Empty Then
                Lectura1 = RcpCode
                Exit Sub
            ElseIf Me.Lectura2 = String.Empty And RcpCode.Contains(Lectura1) Then
                ' Removing the first occurrence of Lectura1 leaves just the second scan, e.g.
                ' "A01-3-2(91)5" minus "A01-3-2" gives "(91)5".
                Lectura2 = RcpCode.Remove(RcpCode.IndexOf(Lectura1), Lectura1.Length)
                Me.TxtInput.Text = String.Empty
            Else
                ' A third scan, or a second one that does not contain the first, starts a new pair
                ' with this scan as the first.
                Me.Lectura1 = RcpCode
                Me.Lectura2 = String.Empty
                Me.VlyLocation = Nothing
                Exit Sub
            End If

            ' Scanning the same label twice is rejected, and since Lectura2 is now set, the next
            ' scan starts a new pair.
            If Lectura1 = Lectura2 Then
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmDuplicateAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.TxtInput.Text = String.Empty
                Exit Sub
            End If

            Me.VlyLocation = Nothing

            PalletItemLine = String.Empty
            RackPsLine = String.Empty

            ' A reading containing ")" is taken as the pallet line; otherwise, one containing "-"
            ' is the rack line.
            Pos1 = Lectura1.ToLower().IndexOf(")")
            Pos2 = Lectura1.ToLower().IndexOf("-")

            If Pos1 >= 0 Then
                PalletItemLine = Lectura1
            ElseIf Pos2 >= 0 Then
                RackPsLine = Lectura1
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmRcp1NotMatchAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.TxtInput.Text = String.Empty
                Exit Sub
            End If

            ' Unlike a bad first reading, a bad second reading also calls Initialize, which clears
            ' the code and the validated flag.
            Pos1 = Lectura2.ToLower().IndexOf(")")
            Pos2 = Lectura2.ToLower().IndexOf("-")

            If Pos1 >= 0 Then
                PalletItemLine = Lectura2
            ElseIf Pos2 >= 0 Then
                RackPsLine = Lectura2
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmRcp2NotMatchAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtInput.Text = String.Empty
                Initialize()
                Exit Sub
            End If

            ' Ha código RackLineCol-Pos
            If Not _Definitions.WorkOffline Then

                ' Parse the code
                RackPlColumn = RackPsLine.Split("-"c)(0)
                ' Parts are parsed as Long, which drops leading zeros. A non-numeric part, or a
                ' rack line with fewer than three parts, throws. Offline, none of this runs, so no
                ' event is raised.
                PlSequence = Long.Parse(RackPsLine.Split("-"c)(1))
                PalletSequence = Long.Parse(PalletItemLine.Remove(0, PalletItemLine.IndexOf(")") + 1))
                ItemNumber = Long.Parse(RackPsLine.Split("-"c)(2))

                ' For example, rack line "A01-03-2" and pallet line "(91)5" give "A01-3-5-2"; with
                ' item part 1 the suffix is omitted, giving "A01-3-5".
                Me._LocationCode = RackPlColumn & "-" & PlSequence & "-" & PalletSequence
                If ItemNumber > 1 Then
                    Me._LocationCode = Me._LocationCode & "-" & ItemNumber
                End If

                QueryLocations(Me._LocationCode)

            Else
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' On success, Code becomes _LocationCode and the validated flag is set. On failure, the code
    ''' and text are cleared and focus returns to the input.
    ''' </summary>
    Private Sub QueryLocations(ByRef Code As String)

        'Busqueda en los pasillos del code en VLY locations
        Me.VlyLocation = _Definitions.ServiceMobile.findVlyLocationsVo1ByCodeCriteria(Code, _Definitions.ctx.TmtDepot.DptId)

        If VlyLocation Is Nothing Then 'Si el código no coincide en el listado de ubicaciones
            Cursor.Current = Cursors.Default
            MessageBox.Show(My.Resources.MobileLang.InputBoxLocationFrmLocationsNotMatchAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            _LocationCode = String.Empty
            Me.TxtInput.Text = String.Empty
            Me.TxtInput.Focus()
        Else
            Me.LocationType = LocationTypes.TlyPlatforms
            _LocationCode = Code
            _LocationCodeValidated = True
            ' The label covers the text box; focusing it later calls Initialize, which brings the
            ' text box back to the front.
            Me.lblLocation.Text = _LocationCode
            Me.lblLocation.BringToFront()
        End If

    End Sub


    ''' <summary>
    ''' Warns only when the user leaves outside a KeyPress run with text typed but never validated;
    ''' the control's own LostFocus event is raised only in that case.
    ''' </summary>
    Private Sub TxtInput_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInput.LostFocus
        Try
            If _LocationValidating = False Then
                If LocationCodeValidated = False Then
                    If Not String.IsNullOrEmpty(TxtInput.Text) Then
                        If String.IsNullOrEmpty(LocationCode) Then
                            MessageBox.Show(My.Resources.MobileLang.TinItemLocationCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                            Me.TxtInput.Text = ""
                            Me.TxtInput.Focus()
                            RaiseEvent LostFocus(sender, e)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Resets everything for the next entry and brings the text box back over the label, but leaves
    ''' Lectura1 and Lectura2 as they are.
    ''' </summary>
    Public Sub Initialize()
        Try
            ClearForm()
            _LocationCodeValidated = False
            TxtInput.BringToFront()
            _LocationCode = ""
            Me.TxtInput.Text = ""
            Me.TxtInput.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region


    Private Sub lblLocation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLocation.GotFocus
        Try
            Me.Initialize()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

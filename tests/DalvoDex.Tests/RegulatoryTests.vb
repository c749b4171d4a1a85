Imports System.Reflection
Imports System.Web.Services.Protocols
Imports DalvoDex.BrireRa
Imports LanveTec

''' <summary>Regulatory work ("Trabajos"): Funciones ▸ Trabajos opens RegulatoryCodeFrm.</summary>
Public Class RegulatoryTests

    Public Sub New()
        UseOutputFolder()
    End Sub

    ''' <summary>
    ''' Calls a non-public instance method by name, so event handlers run without real input. A
    ''' wrong name makes GetMethod return Nothing, and the call then throws.
    ''' </summary>
    Private Shared Sub Handler(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>Types a code and presses Enter; the first code (the LPN) loads in the background.</summary>
    Private Shared Sub Enter(ByVal frm As RegulatoryCodeFrm, ByVal code As String, Optional ByVal loaded As Func(Of Boolean) = Nothing)
        frm.TxtCodigo.Text = code
        Handler(frm, "TxtCodigo_KeyUp", frm.TxtCodigo, New KeyEventArgs(Keys.Enter))
        ' Waits up to 10 s, and only when a condition is given. A timeout does not fail here, so
        ' the caller's assertions decide.
        Dim until As Date = Now.AddSeconds(10)
        While loaded IsNot Nothing AndAlso Not loaded() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' The CheckBoxControl children of the panel, in control order. Each carries one work line's
    ''' name and its ticked state.
    ''' </summary>
    Private Shared Function Checks(ByVal frm As RegulatoryCodeFrm) As List(Of CheckBoxControl)
        Return frm.pnlRegulatory.Controls.OfType(Of CheckBoxControl)().ToList()
    End Function

    Private Shared Function OpenFromMenu() As RegulatoryCodeFrm
        LogIn("admin", "admin")
        ' A fresh menu form and a cleared _RegulatoryFrm, so the returned form is the one this
        ' click opened, or Nothing if it opened none.
        _FuntionsMenuFrm = New FuntionsMenuFrm
        _RegulatoryFrm = Nothing
        Handler(_FuntionsMenuFrm, "BtnRegulatory_Click", _FuntionsMenuFrm.BtnRegulatory, EventArgs.Empty)
        Return _RegulatoryFrm
    End Function

    <Fact>
    Public Sub WorkLinesOfAnLpnItemAreTickedSavedAndTheTaskPausedOnBack()
        Dim frm As RegulatoryCodeFrm = OpenFromMenu()
        Assert.True(frm.Visible)

        Enter(frm, "LPN0120001", Function() frm.LblTaskId.Text = "LPN0120001")
        ' The LPN has two items, shown as two panels, and the navigator reads 1 - 2 of 2.
        Assert.Equal("1 - 2 de 2", frm.LblTaskNavigator.Text)
        Assert.Equal(2, frm.pnlRegulatory.Controls.Count)

        ' Scanning item CA-200 lists its three work lines, all unticked.
        Enter(frm, "CA-200")
        Assert.Equal({"Etiquetado en espanol", "Registro INVIMA", "Lote y vencimiento visibles"}, Checks(frm).Select(Function(c) c.NameCheck))
        Assert.All(Checks(frm), Sub(c) Assert.False(c.Checked))
        Checks(frm)(0).Checked = True
        Checks(frm)(2).Checked = True
        ' Aceptar saves the ticks and empties the panel. Scanning the item again shows the first
        ' and third lines ticked.
        frm.MitAceptar.PerformClick()
        Assert.Empty(frm.pnlRegulatory.Controls)

        Enter(frm, "CA-200")
        Assert.Equal({True, False, True}, Checks(frm).Select(Function(c) c.Checked))

        ' Closing the LPN asks for a location, answered with GM-01. Exactly one message is shown,
        ' and the LPN is stored there as "Cerrado".
        Using d = New Dialogs(DialogResult.Yes).OnForm(Of InputBoxLocationFrm)(
                Sub(f)
                    f.TxtInput.Text = "GM-01"
                    PressKey(f.TxtInput)
                End Sub)
            frm.MitCerrarLpn.PerformClick()
            Assert.Equal(1, d.Messages.Count)
        End Using
        Dim closed = ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0120001")
        Assert.Equal({"GM-01", "Cerrado"}, {closed.LpnLocation, closed.LpsDescription})

        ' Atras with Yes hides the screen and leaves task 120001 paused.
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAtras.PerformClick()
        End Using
        Assert.False(frm.Visible)
        Assert.Equal("Pausada", ServiceMobile.findVmtTasksVo1CriteriaByKey(120001, AndinaOwner, CaliDepot, "admin").TskState)
    End Sub

    <Fact>
    Public Sub UnknownCodesAndLinesAreRefusedAndNothingIsSaved()
        Dim frm As RegulatoryCodeFrm = OpenFromMenu()
        Using d As New Dialogs()
            ' An unknown LPN, and an unknown item on a known LPN, each show the same "does not
            ' exist" message, and no work lines are listed.
            Enter(frm, "LPN9999999", Function() d.Messages.Count > 0)
            Enter(frm, "LPN0120002", Function() frm.LblTaskId.Text = "LPN0120002")
            Enter(frm, "NO-EXISTE")
            Assert.Equal({"El código ingresado no existe", "El código ingresado no existe"}, d.Messages)
        End Using
        Assert.Empty(Checks(frm))

        ' An unknown line fails the whole save: the known one in the same call stays undone.
        Assert.ThrowsAny(Of SoapException)(Sub() ServiceMobile.updateInboundWorkTaskLines("120006:Y,999:Y", "admin"))
        Enter(frm, "CA-200")
        Assert.Equal({False, False}, Checks(frm).Select(Function(c) c.Checked))
    End Sub

End Class

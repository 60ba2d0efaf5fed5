''' <summary>
''' Exercises the main menu xEBM100012 from its startup: StartMenu writes the client configuration
''' file before the menu is built, so the menu reads that name when it starts. OnDialog lets a test
''' act on a form that the menu shows modally, by polling the open forms from a timer while that
''' form's message loop runs. The tests check whether the setup wizard appears, what it stores,
''' which module forms the ribbon buttons open as MDI children, and the error for an option code
''' with no module form.
''' </summary>
Public Class xEBM100012Tests

    ' Hands the first open form of type T to act once a modal loop runs; dispose to stop.
    Private Shared Function OnDialog(Of T As Form)(ByVal act As Action(Of T)) As Timer
        ' Polling is needed because showing a form modally blocks the code that showed it, while
        ' Windows Forms timer ticks still run inside the modal message loop.
        Dim tmr As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler tmr.Tick,
            Sub()
                Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If frm Is Nothing Then Return
                ' The timer stops before act runs, so act runs once even if it shows another modal
                ' form whose loop keeps processing ticks.
                tmr.Stop()
                act(frm)
            End Sub
        Return tmr
    End Function

    Private Shared Function StartMenu(ByVal sClientName As String) As xEBM100012
        Dim cl As New CLS_ClientConfiguration With {.ClientName = sClientName}
        cl.SaveConfig()
        ' Assigning to the function name sets the return value, and the menu is created only after
        ' the name has been saved.
        StartMenu = New xEBM100012
        StartMenu.Show()
    End Function

    <Fact>
    Public Sub StartWithClientNameOpensMenuWithoutWizard()
        Dim bWizard As Boolean
        Using tmr = OnDialog(Of xESC320010)(
            Sub(w)
                bWizard = True
                w.Close()
            End Sub), menu = StartMenu("Acme")
            Assert.Equal("xEBM100012", menu.blblForma.Caption)
        End Using
        Assert.False(bWizard)
        Assert.True(ModFunciones.DesignMode)
    End Sub

    <Fact>
    Public Sub FirstStartStoresNameFromWizard()
        Dim wizard As xESC320010
        Using OnDialog(Of xESC320010)(
            Sub(w)
                wizard = w
                w.ClientNameTextBox.Text = "New client"
                w.FinishButton.PerformClick()
            End Sub)
            ' An empty stored name is the first-start case, where the test expects the wizard to
            ' appear and store its own name.
            StartMenu("").Dispose()
        End Using
        Assert.Equal("New client", New CLS_ClientConfiguration().GetConfig().ClientName)
        Assert.True(wizard.IsDisposed)
    End Sub

    <Fact>
    Public Sub ButtonsOpenTheirModulesInsideMenu()
        Using menu = StartMenu("Acme")
            menu.ProceduresBarButtonItem.PerformClick()
            menu.PermisosGruposBarButtonItem.PerformClick()
            Assert.Equal({"xEBD140010", "xESC140011"}, menu.MdiChildren.Select(Function(f) f.GetType().Name))
        End Using
    End Sub

    <Fact>
    Public Sub BarButtonItem6OpensDialog()
        Dim bShown As Boolean
        Using menu = StartMenu("Acme"), tmr = OnDialog(Of xEBC550010)(
            Sub(d)
                bShown = True
                d.Close()
            End Sub)
            menu.BarButtonItem6.PerformClick()
        End Using
        Assert.True(bShown)
    End Sub

    <Fact>
    Public Sub OptionWithoutModuleThrowsNamingIt()
        Using menu As New xEBM100012
            Dim oMenuOption As New MenuOptions("NOMODULE") With {.ParentForm = menu}
            Dim ex = Assert.Throws(Of InvalidOperationException)(AddressOf oMenuOption.PerformOption)
            Assert.Contains("NOMODULE", ex.Message)
        End Using
    End Sub

End Class

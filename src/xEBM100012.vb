' Main ribbon MDI form whose buttons open configuration and administration screens. Nearly every
' button handler passes a label and a menu option code to PerformOption. PerformOption builds a
' MenuOptions object with this form as its parent and runs it, using the bEnableEvents flag so
' that clicks arriving while an option is running are ignored. On load, the form first checks that
' a client configuration exists and shows a setup dialog when the client name is empty. It then
' sets its caption and turns on the shared ModFunciones.DesignMode flag.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.WinForms.Helpers
Imports LORVAVEX.MINETRA.WinForms.Estuder


Partial Public Class xEBM100012
    Inherits LORVAVEX.MINETRA.WinForms.MinetraMainMenuRibbonMDIForm

#Region "Operaciones usuarios"

    ''' <summary>
    ''' Each handler in this region only calls PerformOption. The first argument is used only to
    ''' prefix an error message. The second is the option code that MenuOptions acts on, passed
    ''' through unchanged.
    ''' </summary>
    Private Sub SemaphoreBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("ScheduleConfigBarButtonItem_ItemClick", "ABJ")
    End Sub

    Private Sub DirectoryConfigurationBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("DirectoryConfigurationBarButtonItem_ItemClick", "ABK")
    End Sub

    Private Sub AvisosBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("AvisosBarButtonItem_ItemClick", "ABL")
    End Sub

    Private Sub GeneralConfigBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("GeneralConfigBarButtonItem_ItemClick", "A")
    End Sub
    Private Sub MenuConfigurationBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("MenuConfigurationBarButtonItem_ItemClick", "F")
    End Sub

    Private Sub UserConfigurationBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("UserConfigurationBarButtonItem_ItemClick", "G")
    End Sub

    Private Sub PositionConfigurationBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("PositionConfigurationBarButtonItem_ItemClick", "XPWC120011")
    End Sub

    Private Sub GroupConfigurationBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("GroupConfigurationBarButtonItem_ItemClick", "XPWC170011")
    End Sub

    Private Sub MenuPermisionsBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("MenuPermisionsBarButtonItem_ItemClick", "XESC120011")
    End Sub

    Private Sub PermisosGruposBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("PermisosGruposBarButtonItem_ItemClick", "xESC140011")
    End Sub

    Private Sub PermisosPuestoBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("PermisosPuestoBarButtonItem_ItemClick", "xESC150011")
    End Sub

#End Region

    ''' <summary>
    ''' If the configuration check throws, Load stops there, so the caption and DesignMode are left
    ''' unset.
    ''' </summary>
    Private Sub xEBM100012_Load(sender As System.Object, e As System.EventArgs)
        ChekWizardConfigurationInfo()
        blblForma.Caption = Me.Name
        ' Nothing in this form sets this shared flag back to False.
        LORVAVEX.MINETRA.CoreFoundation.eBook.ModFunciones.DesignMode = True
    End Sub

    ''' <summary>
    ''' These handlers also route through PerformOption, so they share its guard, wait cursor and
    ''' error reporting.
    ''' </summary>
    Private Sub ProceduresBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("ProceduresBarButtonItem_ItemClick", "xEBD140010")
    End Sub

    Private Sub AccountingSystemBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("AccountingSystemBarButtonItem_ItemClick", "xEBD200010")
    End Sub

    Private Sub NotificacionesBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("NotificacionesBarButtonItem_ItemClick", "XEBD650010")
    End Sub

    Private Sub CentroRiesgosBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("CentroRiesgosBarButtonItem_ItemClick", "xEBD700010")
    End Sub

    Private Sub CicloDeFirmasBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("CicloDeFirmasBarButtonItem_ItemClick", "XEBD270010")
    End Sub

    ''' <summary>
    ''' Opens xEBC550010 modally without PerformOption, so it has no bEnableEvents guard, no wait
    ''' cursor and no error message box. The Using block disposes the form once the dialog closes.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Using frm As New LORVAVEX.MINETRA.WinForms.xEBC550010
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub MenuVisualBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("MenuVisualBarButtonItem_ItemClick", "XEBD350010")
    End Sub

    Private Sub AdminDashboardBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("AdminDashboardBarButtonItem_ItemClick", "XEBD450010")
    End Sub

    Private Sub DesignDashboardBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("DesignDashboardBarButtonItem_ItemClick", "XEBD480010")
    End Sub

    Private Sub Integrador2BarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("Integrador_BarButtonItem_ItemClick", "ABH2")
    End Sub

    Private Sub ConfScheduleBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("ConfScheduleBarButtonItem_ItemClick", "FB")
    End Sub

    ''' <summary>
    ''' The override has an empty body and does not call MyBase, so the base implementation does not
    ''' run for this form.
    ''' </summary>
    Protected Overrides Sub GetCenterPanelImage()
    End Sub

#Region "Metodos privados"

    ''' <summary>
    ''' While bEnableEvents is True, this method clears it, shows the wait cursor and runs the
    ''' option. For example, the user button passes "G", which builds MenuOptions("G") with
    ''' ParentForm = Me and calls its PerformOption. A click that arrives while the flag is False
    ''' returns immediately, with nothing queued.
    ''' </summary>
    Private Sub PerformOption(ByVal Sender As String, ByVal sOption As String)
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                Dim oMenuOption As New MenuOptions(sOption) With {.ParentForm = Me}
                oMenuOption.PerformOption()
            Catch ex As Exception
                ' For example, a failing user option shows
                ' "UserConfigurationBarButtonItem_ItemClick: " followed by the exception text.
                System.Windows.Forms.MessageBox.Show(String.Format("{0}: {1}", Sender, ex.Message))
            Finally
                ' Doing this in Finally matters: if an exception skipped these steps,
                ' bEnableEvents would stay False and every later click would be ignored.
                SetProgramMessage("")
                Me.bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads the client configuration once. If ClientName is Nothing or empty, it shows the
    ''' xESC320010 setup form modally. The name is not checked again after that form closes.
    ''' </summary>
    Private Function ChekWizardConfigurationInfo() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            Dim cl As New LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration
            If String.IsNullOrEmpty(cl.GetConfig.ClientName) Then
                Using fm As New LORVAVEX.MINETRA.WinForms.Estuder.Forms.xESC320010
                    fm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            ' The exception goes back to Load, but only after Finally has cleared the program
            ' message and reset the cursor.
            Throw ex
        Finally
            SetProgramMessage("")
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Goes through PerformOption with option code "FA", like the other menu buttons.
    ''' </summary>
    Private Sub NewVirtualBookOracleBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("NewVirtualBookBarButtonItem_ItemClick", "FA")
    End Sub

    Private Sub ActualizarMenusProyectoBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        PerformOption("ActualizarMenusProyectoBarButtonItem_ItemClick", "XEBW100010")
    End Sub

End Class

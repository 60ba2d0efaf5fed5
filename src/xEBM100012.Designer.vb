Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xEBM100012

    Friend SemaphoreBarButtonItem As BarButtonItem = NewItem("Semaphore", AddressOf SemaphoreBarButtonItem_ItemClick)
    Friend DirectoryConfigurationBarButtonItem As BarButtonItem = NewItem("Directory Configuration", AddressOf DirectoryConfigurationBarButtonItem_ItemClick)
    Friend AvisosBarButtonItem As BarButtonItem = NewItem("Avisos", AddressOf AvisosBarButtonItem_ItemClick)
    Friend GeneralConfigBarButtonItem As BarButtonItem = NewItem("General Config", AddressOf GeneralConfigBarButtonItem_ItemClick)
    Friend MenuConfigurationBarButtonItem As BarButtonItem = NewItem("Menu Configuration", AddressOf MenuConfigurationBarButtonItem_ItemClick)
    Friend UserConfigurationBarButtonItem As BarButtonItem = NewItem("User Configuration", AddressOf UserConfigurationBarButtonItem_ItemClick)
    Friend PositionConfigurationBarButtonItem As BarButtonItem = NewItem("Position Configuration", AddressOf PositionConfigurationBarButtonItem_ItemClick)
    Friend GroupConfigurationBarButtonItem As BarButtonItem = NewItem("Group Configuration", AddressOf GroupConfigurationBarButtonItem_ItemClick)
    Friend MenuPermisionsBarButtonItem As BarButtonItem = NewItem("Menu Permisions", AddressOf MenuPermisionsBarButtonItem_ItemClick)
    Friend PermisosGruposBarButtonItem As BarButtonItem = NewItem("Permisos Grupos", AddressOf PermisosGruposBarButtonItem_ItemClick)
    Friend PermisosPuestoBarButtonItem As BarButtonItem = NewItem("Permisos Puesto", AddressOf PermisosPuestoBarButtonItem_ItemClick)
    Friend ProceduresBarButtonItem As BarButtonItem = NewItem("Procedures", AddressOf ProceduresBarButtonItem_ItemClick)
    Friend AccountingSystemBarButtonItem As BarButtonItem = NewItem("Accounting System", AddressOf AccountingSystemBarButtonItem_ItemClick)
    Friend NotificacionesBarButtonItem As BarButtonItem = NewItem("Notificaciones", AddressOf NotificacionesBarButtonItem_ItemClick)
    Friend CentroRiesgosBarButtonItem As BarButtonItem = NewItem("Centro Riesgos", AddressOf CentroRiesgosBarButtonItem_ItemClick)
    Friend CicloDeFirmasBarButtonItem As BarButtonItem = NewItem("Ciclo De Firmas", AddressOf CicloDeFirmasBarButtonItem_ItemClick)
    Friend BarButtonItem6 As BarButtonItem = NewItem("Button 6", AddressOf BarButtonItem6_ItemClick)
    Friend MenuVisualBarButtonItem As BarButtonItem = NewItem("Menu Visual", AddressOf MenuVisualBarButtonItem_ItemClick)
    Friend AdminDashboardBarButtonItem As BarButtonItem = NewItem("Admin Dashboard", AddressOf AdminDashboardBarButtonItem_ItemClick)
    Friend DesignDashboardBarButtonItem As BarButtonItem = NewItem("Design Dashboard", AddressOf DesignDashboardBarButtonItem_ItemClick)
    Friend Integrador2BarButtonItem As BarButtonItem = NewItem("Integrador 2", AddressOf Integrador2BarButtonItem_ItemClick)
    Friend ConfScheduleBarButtonItem As BarButtonItem = NewItem("Conf Schedule", AddressOf ConfScheduleBarButtonItem_ItemClick)
    Friend NewVirtualBookOracleBarButtonItem As BarButtonItem = NewItem("New Virtual Book Oracle", AddressOf NewVirtualBookOracleBarButtonItem_ItemClick)
    Friend ActualizarMenusProyectoBarButtonItem As BarButtonItem = NewItem("Actualizar Menus Proyecto", AddressOf ActualizarMenusProyectoBarButtonItem_ItemClick)
    Friend blblForma As New BarStaticItem

    Private Sub InitializeComponent()
        Me.Name = "xEBM100012"
        Me.StartPosition = FormStartPosition.Manual
        Me.Bounds = Screen.PrimaryScreen.WorkingArea
        Me.StatusBar.Items.Add(blblForma)
        AddHandler Me.Load, AddressOf xEBM100012_Load
    End Sub

    ''' <summary>
    ''' A ribbon button whose click runs handler.
    ''' </summary>
    Private Function NewItem(ByVal sCaption As String, ByVal handler As ItemClickEventHandler) As BarButtonItem
        NewItem = New BarButtonItem With {.Caption = sCaption}
        AddHandler NewItem.ItemClick, handler
        Me.Ribbon.Items.Add(NewItem)
    End Function

End Class

' Stand-in for DevExpress XtraBars, which no registry serves: the bar items that the menu uses,
' drawn as plain Windows Forms tool strip items.
Namespace Global.DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class BarItem
        Inherits ToolStripButton

        Public Property Caption As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Event ItemClick As ItemClickEventHandler

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class
End Namespace

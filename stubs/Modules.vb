' Stand-in for the larger program's modules, which this part does not hold: one plain window per
' option code that the menu opens, titled with its code.
Namespace MINETRA.WinForms
    Class StandIn
        Inherits Form

        Public Sub New()
            Me.Text = Me.GetType().Name
        End Sub
    End Class

    Class ABJ : Inherits StandIn : End Class
    Class ABK : Inherits StandIn : End Class
    Class ABL : Inherits StandIn : End Class
    Class A : Inherits StandIn : End Class
    Class F : Inherits StandIn : End Class
    Class G : Inherits StandIn : End Class
    Class XPWC120011 : Inherits StandIn : End Class
    Class XPWC170011 : Inherits StandIn : End Class
    Class XESC120011 : Inherits StandIn : End Class
    Class xESC140011 : Inherits StandIn : End Class
    Class xESC150011 : Inherits StandIn : End Class
    Class xEBD140010 : Inherits StandIn : End Class
    Class xEBD200010 : Inherits StandIn : End Class
    Class XEBD650010 : Inherits StandIn : End Class
    Class xEBD700010 : Inherits StandIn : End Class
    Class XEBD270010 : Inherits StandIn : End Class
    Class XEBD350010 : Inherits StandIn : End Class
    Class XEBD450010 : Inherits StandIn : End Class
    Class XEBD480010 : Inherits StandIn : End Class
    Class ABH2 : Inherits StandIn : End Class
    Class FB : Inherits StandIn : End Class
    Class FA : Inherits StandIn : End Class
    Class XEBW100010 : Inherits StandIn : End Class
    Class xEBC550010 : Inherits StandIn : End Class
End Namespace

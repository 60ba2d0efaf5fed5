Namespace MINETRA.WinForms
    ''' <summary>
    ''' Base of the main menus: an MDI container with the ribbon at the top and a status bar at the bottom.
    ''' </summary>
    Public Class MinetraMainMenuRibbonMDIForm
        Inherits Form

        Protected Ribbon As New ToolStrip With {.LayoutStyle = ToolStripLayoutStyle.Flow}
        Protected StatusBar As New StatusStrip
        Private ProgramMessage As New ToolStripStatusLabel
        ''' <summary>
        ''' True until an option runs.
        ''' </summary>
        Protected bEnableEvents As Boolean = True

        Public Sub New()
            Me.IsMdiContainer = True
            Me.StatusBar.Items.Add(Me.ProgramMessage)
            Me.Controls.Add(Me.Ribbon)
            Me.Controls.Add(Me.StatusBar)
        End Sub

        ''' <summary>
        ''' Shows a message on the status bar.
        ''' </summary>
        Friend Sub SetProgramMessage(ByVal sMessage As String)
            Me.ProgramMessage.Text = sMessage
        End Sub

        Protected Overridable Sub GetCenterPanelImage()
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Me.GetCenterPanelImage()
            MyBase.OnLoad(e)
        End Sub
    End Class
End Namespace

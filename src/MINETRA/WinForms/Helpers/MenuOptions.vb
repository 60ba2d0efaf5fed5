Namespace MINETRA.WinForms.Helpers
    ''' <summary>
    ''' Opens the module whose form class is named like the option code, as a child of ParentForm.
    ''' </summary>
    Public Class MenuOptions
        Private ReadOnly sOption As String
        Public Property ParentForm As MinetraMainMenuRibbonMDIForm

        Public Sub New(ByVal sOption As String)
            Me.sOption = sOption
        End Sub

        ''' <summary>
        ''' Throws when no module has the option code.
        ''' </summary>
        Public Sub PerformOption()
            Me.ParentForm.SetProgramMessage(Me.sOption)
            Dim tModule As Type = GetType(MenuOptions).Assembly.GetTypes().FirstOrDefault(
                Function(t) String.Equals(t.Name, Me.sOption, StringComparison.OrdinalIgnoreCase) AndAlso t.IsSubclassOf(GetType(Form)))
            If tModule Is Nothing Then Throw New InvalidOperationException("No module for option " & Me.sOption)
            Dim frm As Form = Activator.CreateInstance(tModule)
            frm.MdiParent = Me.ParentForm
            frm.Show()
        End Sub
    End Class
End Namespace

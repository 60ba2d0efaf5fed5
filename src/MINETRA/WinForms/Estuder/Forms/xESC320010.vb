Namespace MINETRA.WinForms.Estuder.Forms
    ''' <summary>
    ''' Setup wizard: stores the client name that the user types.
    ''' </summary>
    Public Class xESC320010
        Inherits Form

        ''' <summary>
        ''' The text is read only when Finish is clicked, so whatever it holds then, including an
        ''' empty string, is what gets stored.
        ''' </summary>
        Friend ClientNameTextBox As New TextBox With {.Dock = DockStyle.Top}
        Friend FinishButton As New Button With {.Dock = DockStyle.Bottom, .Text = "Finish"}

        Public Sub New()
            Me.Text = "Client name"
            Me.Controls.Add(Me.ClientNameTextBox)
            Me.Controls.Add(Me.FinishButton)
            AddHandler Me.FinishButton.Click, AddressOf FinishButton_Click
        End Sub

        Private Sub FinishButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' SaveConfig replaces the whole configuration file with just this name, and the form
            ' closes only after that write has finished.
            Dim cl As New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration With {.ClientName = Me.ClientNameTextBox.Text}
            cl.SaveConfig()
            Me.Close()
        End Sub
    End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ralraTia
    Inherits System.Windows.Forms.TextBox

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ralraTia
        '
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(149, 32)
        Me.ResumeLayout(False)

    End Sub

End Class

''' <summary>
''' On load, fills Label1 with the product name, the word Version and the assembly's version number.
''' </summary>
Public Class VerInfoDialog

    Private Sub VerInfoDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = My.Application.Info.ProductName & " Version " & My.Application.Info.Version.ToString
    End Sub

End Class

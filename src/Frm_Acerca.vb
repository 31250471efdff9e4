Public Class Frm_Acerca

    ''' <summary>
    ''' Name, version and copyright come from the assembly; the company is the one the login loaded
    ''' into ConfigEmpresa.
    ''' </summary>
    Private Sub Frm_Acerca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Acerca de " & My.Application.Info.ProductName
        Lbl_Producto.Text = My.Application.Info.ProductName
        Lbl_Version.Text = "Versión " & My.Application.Info.Version.ToString
        Lbl_Empresa.Text = ConfigEmpresa.Compañia
        Lbl_Rif.Text = ConfigEmpresa.Rif
        Lbl_Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Me.Close()
    End Sub

End Class

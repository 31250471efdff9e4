' Keeps the customer's "FISCAL" address row in sync with the main form's identity and contact
' fields, then opens the address-book dialog on the same address data. The button handler builds
' the customer key as prefix, dash and trimmed RIF, writes it into the address table, and hands
' that key and the table's data set to the dialog. A second handler shows a free-text reference
' box only when "Otro" is chosen.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClosedXML
Imports ComponentesVisuales.BarraProgreso
Imports ComponentesVisuales.Tools
Imports DevComponents.DotNetBar.Controls
Imports ExcelDataReader
Imports InterconectadosLib
Imports Newtonsoft.Json

Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    Private Sub Btn_LibretaDirecciones_Click(sender As Object, e As EventArgs) Handles Btn_LibretaDirecciones.Click


        ' Collects every row whose address code is "FISCAL"; only the first match is updated
        ' below.
        Dim DtTemp As DataRow() = (From row In DatosDireccionesCliente.Tables(0) Where row.Field(Of String)("CodDireccion") = "FISCAL").ToArray()

        If DtTemp.Length > 0 Then
            ' Prefix "J" and RIF text " 123 " give "J-123", the same key later given to the
            ' dialog.
            DtTemp.First()("Rif") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
            DtTemp.First()("Nombre") = Trim(Txt_Nombre.Text)
            DtTemp.First()("Direccion") = Trim(Txt_Direccion.Text)
            DtTemp.First()("Telefono1") = Trim(Txt_Telefono.Text)
            DtTemp.First()("Telefono2") = Trim(Txt_TelefonoLocal.Text)
            DtTemp.First()("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
            DtTemp.First()("FechaModificado") = Date.Now
        Else
            ' With no fiscal row yet, one is added whose customer code and RIF both take the built
            ' key, with the form's values and empty or zero defaults elsewhere.
            Dim NewReg As DataRow
            NewReg = DatosDireccionesCliente.Tables(0).NewRow
            NewReg("CodCliente") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
            NewReg("CodDireccion") = "FISCAL"
            NewReg("Rif") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
            NewReg("Nombre") = Trim(Txt_Nombre.Text)
            NewReg("Direccion") = Trim(Txt_Direccion.Text)
            NewReg("Pais") = ""
            NewReg("Estado") = ""
            NewReg("Ciudad") = ""
            NewReg("Longitud") = 0
            NewReg("Latitud") = 0
            NewReg("CodigoPostal") = ""
            NewReg("CodigoLocalizacion") = ""
            NewReg("Territorio") = ""
            NewReg("CodSunagro") = ""
            NewReg("PersonaContacto") = ""
            NewReg("Telefono1") = Trim(Txt_Telefono.Text)
            NewReg("Telefono2") = Trim(Txt_TelefonoLocal.Text)
            NewReg("Telefono3") = ""
            NewReg("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
            NewReg("FechaModificado") = Date.Now
            NewReg("FechaCreacion") = Date.Now
            DatosDireccionesCliente.Tables(0).Rows.Add(NewReg)
        End If

        ' Shown modally, so this handler resumes only after the dialog closes.
        Frm_ClienteDirecciones.StartPosition = FormStartPosition.CenterScreen
        Frm_ClienteDirecciones.CodCliente = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
        Frm_ClienteDirecciones.DatosDireccionesCliente = DatosDireccionesCliente
        Frm_ClienteDirecciones.TopMost = True
        Frm_ClienteDirecciones.ShowDialog()

    End Sub

    Private Sub Cbo_ReferenciaCiente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_ReferenciaCiente.SelectedIndexChanged
        ' Any other choice hides and clears the box, so no leftover text stays behind.
        If Cbo_ReferenciaCiente.Text = "Otro" Then
            Txt_OtraReferencia.Visible = True
            Txt_OtraReferencia.Focus()
        Else
            Txt_OtraReferencia.Visible = False
            Txt_OtraReferencia.Clear()
        End If
    End Sub


End Class

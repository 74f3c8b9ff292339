Imports System.Data.SqlClient
''' <summary>
''' Dialog that writes a chosen state into the ESTORCAMENTO column of one DOCUMENTO_CB row; the
''' caller passes the document code and the current state through the constructor before the form
''' loads.
''' </summary>
Public Class AltEstOrc
    Dim CodDoc As String
    ''' <summary>
    ''' Current state, used only on load to preselect the combo box text.
    ''' </summary>
    Dim old_estado As String
    Public Sub New(ByVal CodigoDoc As String, OEst As String)
        CodDoc = CodigoDoc
        old_estado = OEst
        InitializeComponent()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim ConnStr As String
        Dim SQLConn As SqlConnection = Nothing
        Dim Cmd As System.Data.SqlClient.SqlCommand
        Dim hasError As Boolean = False
        ConnStr = My.Settings.BrirobexConnectionString
        Try
            SQLConn = New SqlConnection(ConnStr)
            Cmd = New SqlClient.SqlCommand

            With Cmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET ESTORCAMENTO = @ESTORCAMENTO WHERE CODIGO = @CODIGO"
                ' Takes the combo box Text rather than SelectedValue, so whatever text is shown is
                ' what gets stored.
                .Parameters.AddWithValue("@ESTORCAMENTO", ComboBoxEx1.Text)
                ' A Nothing code is sent as an empty string, so the UPDATE then targets rows whose
                ' CODIGO is empty.
                .Parameters.AddWithValue("@CODIGO", If(CodDoc, String.Empty))
                .Connection = SQLConn
            End With
            SQLConn.Open()
            ' A count of zero affected rows is not checked, so success is reported even when no
            ' row matched.
            Cmd.ExecuteNonQuery()
        Catch tmpException As Exception
            BrirobexComponents.MessageBox.Show("Erro ao alterar estado do orçamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            hasError = True
        Finally
            SQLConn.Close()
        End Try


        ' The form closes in both branches; the confirmation message appears only when the update
        ' raised no exception.
        If hasError = False Then
            BrirobexComponents.MessageBox.Show("Estado do orçamento alterado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub AltEstOrc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myConnection As String = My.Settings.BrirobexConnectionString
        Dim objSqlConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(myConnection)

        ' Reads every ESTADO value; Fill opens and closes the still-closed connection by itself.
        Dim objDataAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("SELECT ESTADO FROM ESTORCAMENTOS", objSqlConnection)
        Dim objDataSet As DataSet = New DataSet
        objDataAdapter.Fill(objDataSet, "ESTORCAMENTOS")


        ComboBoxEx1.DataSource = objDataSet.Tables(0)
        ComboBoxEx1.ValueMember = "ESTADO"
        ComboBoxEx1.DisplayMember = "ESTADO"
        ' Assigned after binding, so the state passed to the constructor replaces the first row
        ' the binding would otherwise show.
        ComboBoxEx1.Text = old_estado
    End Sub

End Class

' Resets the export markers of one document and marks it for export again under a single target,
' which is chosen by the document type shown in Tipo_DocTextBox. ReExportarDocumento opens a SQL
' Server connection from the application settings and runs one SqlCommand through four UPDATE
' statements in a fixed order. First it clears every Export_ flag and code pair on the header row
' in DOCUMENTO_CB, then it sets one flag and its code on that header. It then clears the same
' pairs on the line rows in DOCUMENTO_LN and sets the matching flag on those lines, using the
' header's code. The outcome is shown in a message box whose text depends on My.Settings.idioma
' and is held in the class member msg.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Math
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Controls
Imports Brirobex_Connect
Imports QRCoder

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Re-Export Doc"

    ''' <summary>
    ''' Takes the header key, which is the DOCUMENTO_CB.CODIGO_AUTO value, as text and rewrites the
    ''' export state of that header and its lines in place; nothing is read back. Every branch runs
    ''' the same order: header reset, header set, line reset, line set. Within each table the reset
    ''' must run before the set, because the reset statement also clears the flag that the set
    ''' statement turns on, so swapping them would leave no export marked. The function has no
    ''' declared return type, so it returns Object.
    ''' </summary>
    Private Function ReExportarDocumento(ByVal CodDocumento As String)
        ' Declared outside the Try block so that the Finally block can close it.
        Dim sqlConnection1 As SqlConnection = Nothing
        Dim Documento As String = String.Empty
        ' Set only in the Catch block. The Finally block reads it to decide whether to show the
        ' success message, so a failed run shows only the warning.
        Dim houveErro As Boolean = False
        ' The connection string comes from the application settings, and every statement below
        ' runs against that one database.
        Dim MyConnection As String = My.Settings.BrirobexConnectionString
        ' Everything from creating the connection to the last UPDATE sits inside this Try, so any
        ' failure goes to the single Catch below.
        Try

            ' One connection is created for each call and shared by all four statements of the
            ' chosen branch. It is opened inside each branch, not here, so a type with no branch
            ' never opens it.
            sqlConnection1 = New SqlConnection(MyConnection)
            ' A single SqlCommand is reused for every statement. Only CommandText changes between
            ' executions, so the parameter collection and the connection carry over from one
            ' statement to the next.
            Dim myCommand As New SqlCommand
            ' Added once and never removed, so the same @CodDocumento value feeds every statement,
            ' including both uses in the final line update (the WHERE clause and the subquery).
            ' AddWithValue types the parameter from the String argument, so the database compares
            ' a text value against CODIGO_AUTO and CODIGO.
            myCommand.Parameters.AddWithValue("@CodDocumento", CodDocumento)

            ' The branch is chosen by the exact text of the type box, so "1" and "01" are
            ' different values and surrounding spaces prevent a match. A type with no Case runs no
            ' statement and never opens the connection, yet the Finally block still shows the
            ' success message. Several types share a target: FT, for example, is set for "1", "31"
            ' and "14".
            Select Case Tipo_DocTextBox.Text
                ' Types 1 and 31 share this branch, which marks the document for the FT export.
                Case "1", "31"
                    ' Text is already the default CommandType of SqlCommand. Setting it before
                    ' each statement keeps every statement self-contained and does not change the
                    ' result.
                    myCommand.CommandType = CommandType.Text
                    ' Header reset. Every Export_ flag is set to '0' and every matching code
                    ' column to an empty string, for the one row whose CODIGO_AUTO equals the
                    ' parameter. The NC code column is spelled Cod_NC, unlike the others, so any
                    ' target added to this list must use the real column name.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    ' Opened only after the type has matched. It has to be open before this first
                    ' ExecuteNonQuery and stays open for the three statements that follow.
                    sqlConnection1.Open()
                    ' The count of affected rows is ignored. A key with no header row changes
                    ' nothing and raises no error, so the branch carries on with the next
                    ' statement.
                    myCommand.ExecuteNonQuery()


                    myCommand.CommandType = CommandType.Text
                    ' Header set. This clears BLOQUEIA_EXPORTACOES and turns on only the FT flag,
                    ' copying the row's own Codigo into CodFT. For example, a header with
                    ' CODIGO_AUTO 1500 and Codigo "FT 7/31" ends with Export_FT 1, CodFT "FT
                    ' 7/31", and every other flag '0' with an empty code.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_FT = 1, CodFT = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    ' Assigning the same connection again leaves the already open connection in
                    ' use.
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Line reset. The same columns are cleared on DOCUMENTO_LN, but rows are
                    ' matched on CODIGO rather than CODIGO_AUTO, so a line belongs to a header
                    ' when its CODIGO holds the header's CODIGO_AUTO value. In the example above,
                    ' every line whose CODIGO is 1500 is cleared.
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        ' Line set. The code comes from the header through a subquery, not from
                        ' the lines' own columns, so each line of header 1500 gets CodFT "FT 7/31"
                        ' and Export_FT 1. If no header has that CODIGO_AUTO, the subquery returns
                        ' NULL and CodFT on the lines becomes NULL. The subquery reads Codigo,
                        ' which the earlier statements leave unchanged.
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_FT = 1, CodFT = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    ' Each statement commits on its own, because no transaction is opened. If this
                    ' statement fails, the header updates and the line reset already done stay in
                    ' the database, and the Catch block reports the error.
                    myCommand.ExecuteNonQuery()

                ' Type 3 targets OP. Its four statements match the FT branch except for the flag
                ' and code column in the two set statements. The reset strings are identical in
                ' every branch, so a new Export_ column has to be added to all of them, in both
                ' tables.
                Case "3"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    ' This is the same header reset as in every branch. It also clears whatever
                    ' target an earlier export of this document had set.
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "OP 12" ends with Export_OP 1 and CodOP "OP
                    ' 12". An FT flag set by an earlier run for this document has already been
                    ' cleared by the reset above.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_OP = 1, CodOP = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        ' The lines take CodOP from the header through the subquery, so after this
                        ' step no line keeps a code of its own for this target.
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_OP = 1, CodOP = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 4 targets OPM. No other branch sets Export_OPM, so apart from the reset
                ' strings, the OPM column names appear only in this branch's set statements.
                Case "4"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' BLOQUEIA_EXPORTACOES is cleared in the same statement that sets the flag, so
                    ' the header is unblocked only after the header reset has already run without
                    ' error.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_OPM = 1, CodOPM = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        ' If the header key matches no DOCUMENTO_CB row, this sets Export_OPM to 1
                        ' on the matching lines but leaves CodOPM NULL there.
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_OPM = 1, CodOPM = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 5 targets OPNC, and no other branch sets Export_OPNC. OPNC, OPM and OPMT
                ' are three separate flag pairs, and the reset clears each of them.
                Case "5"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "OPNC 40" ends with Export_OPNC 1 and
                    ' CodOPNC "OPNC 40", while Export_OP and Export_OPM stay '0'.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_OPNC = 1, CodOPNC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_OPNC = 1, CodOPNC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 6 targets OPMT, which no other branch sets. Running this branch twice on
                ' the same document gives the same end state, because the reset wipes whatever the
                ' previous run set.
                Case "6"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_OPMT = 1, CodOPMT = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_OPMT = 1, CodOPMT = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 7 targets GRM. Type 16 below sets the same flag with identical statements,
                ' so a change to one branch must be copied to the other to keep the two types
                ' alike.
                Case "7"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "GRM 9" ends with Export_GRM 1 and CodGRM
                    ' "GRM 9".
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_GRM = 1, CodGRM = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_GRM = 1, CodGRM = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 8 targets GT, and type 22 further down runs the same four statements.
                Case "8"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_GT = 1, CodGT = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        ' Example: for header 1500 with Codigo "GT 5", lines whose CODIGO is 1500
                        ' receive Export_GT 1 and CodGT "GT 5", even if they held a different code
                        ' before the reset.
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_GT = 1, CodGT = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 9 targets GTO, which no other branch sets. GTO and GT are separate pairs,
                ' so setting GTO leaves Export_GT at '0' after the reset.
                Case "9"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_GTO = 1, CodGTO = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_GTO = 1, CodGTO = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 10 targets NTD. Type 17 sets the same flag with the same statements.
                Case "10"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "NTD 2" ends with Export_NTD 1 and CodNTD
                    ' "NTD 2", and a previous NTC marker on this document is gone.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_NTD = 1, CodNTD = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_NTD = 1, CodNTD = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Types 11 and 34 share this branch and target NTC. Type 18 also sets NTC with the
                ' same statements.
                Case "11", "34"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_NTC = 1, CodNTC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_NTC = 1, CodNTC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 12 targets ORC, which no other branch sets.
                Case "12"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "ORC 88" ends with Export_ORC 1 and CodORC
                    ' "ORC 88", with every other pair cleared.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_ORC = 1, CodORC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_ORC = 1, CodORC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 13 targets VND. Type 24 sets the same flag with the same statements.
                Case "13"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_VND = 1, CodVND = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_VND = 1, CodVND = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 14 targets FT with the same four statements as the branch for types 1 and
                ' 31. Listing "14" in that branch's Case instead would give the same behaviour.
                Case "14"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_FT = 1, CodFT = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_FT = 1, CodFT = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 16 targets GRM with the same statements as type 7. This Select has no Case
                ' for "15", so type 15 passes through without any update.
                Case "16"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_GRM = 1, CodGRM = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_GRM = 1, CodGRM = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 17 targets NTD, the same as type 10.
                Case "17"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_NTD = 1, CodNTD = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_NTD = 1, CodNTD = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 18 targets NTC, the same as types 11 and 34.
                Case "18"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_NTC = 1, CodNTC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_NTC = 1, CodNTC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 19 targets DEV. Type 20 below runs the same statements.
                Case "19"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "DEV 6" ends with Export_DEV 1 and CodDEV
                    ' "DEV 6".
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_DEV = 1, CodDEV = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_DEV = 1, CodDEV = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 20 targets DEV, the same as type 19.
                Case "20"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_DEV = 1, CodDEV = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_DEV = 1, CodDEV = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 21 targets EMP, which no other branch sets.
                Case "21"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_EMP = 1, CodEMP = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_EMP = 1, CodEMP = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 22 targets GT, the same as type 8.
                Case "22"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_GT = 1, CodGT = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_GT = 1, CodGT = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 23 targets ENC, which no other branch sets.
                Case "23"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_ENC = 1, CodENC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_ENC = 1, CodENC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 24 targets VND, the same as type 13.
                Case "24"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_VND = 1, CodVND = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_VND = 1, CodVND = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 25 targets NC, whose code column is Cod_NC, with an underscore, in both
                ' tables. The set statements here use that spelling, while every other target
                ' writes Cod directly followed by the suffix.
                Case "25"
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "NC 3" ends with Export_NC 1 and Cod_NC "NC
                    ' 3".
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_NC = 1, Cod_NC = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        ' The subquery result goes into Cod_NC on the lines, matching the header
                        ' column filled two statements earlier.
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_NC = 1, Cod_NC = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    myCommand.ExecuteNonQuery()

                ' Type 45 targets FR, which no other branch sets. This is the last Case, so a type
                ' not listed above, such as 2 or 15, reaches End Select with nothing done.
                Case "45"
                    myCommand.CommandType = CommandType.Text
                    ' This is the same header reset as in the other branches; the doubled space
                    ' before WHERE does not change the SQL.
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC=''  WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    sqlConnection1.Open()
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    ' Example: header 1500 with Codigo "FR 21" ends with Export_FR 1 and CodFR "FR
                    ' 21".
                    myCommand.CommandText = "UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = 0, Export_FR = 1, CodFR = Codigo WHERE CODIGO_AUTO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE DOCUMENTO_LN SET Export_GRM = '0',CodGRM='',Export_GT = '0',CodGT='',Export_GTO = '0',CodGTO='',Export_OP = '0',CodOP='',Export_OPNC = '0',CodOPNC='',Export_OPM = '0',CodOPM='',Export_FT = '0',CodFT='',Export_ORC = '0',CodORC='',Export_OPMT = '0',CodOPMT='',Export_NTD = '0',CodNTD='',Export_NTC = '0',CodNTC='',Export_VND = '0',CodVND='', Export_FR = '0',CodFR='' ,Export_DEV = '0',CodDEV='',Export_EMP = '0',CodEMP='',Export_ENC = '0',CodENC='',Export_NC = '0',Cod_NC='' WHERE CODIGO = @CodDocumento"
                    myCommand.Connection = sqlConnection1
                    myCommand.ExecuteNonQuery()

                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET BLOQUEIA_EXPORTACOES = 0, Export_FR = 1, CodFR = (SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CodDocumento) WHERE CODIGO = @CodDocumento"
                        .Connection = sqlConnection1
                    End With
                    ' This is the last statement of the last branch. Control then moves to the
                    ' Finally block, which closes the connection and shows the success message.
                    myCommand.ExecuteNonQuery()

            End Select

        Catch ex As Exception
            ' Any exception from opening the connection or from any of the four statements lands
            ' here, after every statement that ran before it has already been committed. The text
            ' depends on My.Settings.idioma: the it-IT, fr-FR and en-EN settings get the same
            ' Portuguese text as pt-PT, and only es-ES gets Spanish. A setting that matches none
            ' of these leaves msg with whatever value it held before.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Erro ao actualizar linhas a re-exportar!"
                Case "fr-FR"
                    msg = "Erro ao actualizar linhas a re-exportar!"
                Case "en-EN"
                    msg = "Erro ao actualizar linhas a re-exportar!"
                Case "pt-PT"
                    msg = "Erro ao actualizar linhas a re-exportar!"
                Case "es-ES"
                    msg = "Error al actualizar lineas a re-exportar!"
            End Select

            ' Shown as a warning. The exception object ex is neither displayed nor stored, so its
            ' details do not reach the user.
            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Tells the Finally block to skip the success message.
            houveErro = True
        Finally
            ' Runs on every path. If the type matched no Case, the connection was never opened,
            ' and Close on a SqlConnection that is not open does nothing.
            sqlConnection1.Close()
            ' The success text is chosen before houveErro is checked, so msg is overwritten here
            ' even after a failure, but it is shown only when houveErro is False. As in the Catch
            ' block, only es-ES differs, and an unmatched setting keeps the previous msg.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Documento actualizado com sucesso."
                Case "fr-FR"
                    msg = "Documento actualizado com sucesso."
                Case "en-EN"
                    msg = "Documento actualizado com sucesso."
                Case "pt-PT"
                    msg = "Documento actualizado com sucesso."
                Case "es-ES"
                    msg = "Documento actualizado con éxito."
            End Select

            ' The Finally block always runs, but this message box is shown only when the Try block
            ' completed without the warning in the Catch block.
            If Not houveErro Then
                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try
        ' The value is 0 whether or not an error occurred, so a caller cannot learn the outcome
        ' from it; the outcome is reported only through the message boxes.
        Return 0
    End Function

#End Region

End Class

''' <summary>
''' Repairs database data from one button. The click handler runs a fixed series of SQL statements,
''' one Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK call per statement, and then closes the
''' form. First it replaces NULL export and blocking flags on Documento_Ln and Documento_Cb with 0.
''' Next it deletes rows in three work-line tables whose document line no longer exists in
''' Documento_Ln. Last it turns zero widths and heights on Documento_Ln into NULL. Each statement
''' only touches rows still in the state it repairs, so pressing the button again leaves repaired
''' rows unchanged.
''' </summary>
Public Class FrmVerifyDatabase

    ''' <summary>
    ''' Every statement is a separate call with the same success and error texts, so those texts
    ''' cannot tell which statement they came from.
    ''' </summary>
    Private Sub BtnVerifyDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVerifyDatabase.Click
        ' Bloqueia_Exportacoes is the only flag repaired on the line table; all later flag
        ' statements target header columns on Documento_Cb. For example, a line holding NULL
        ' becomes 0, while a line holding 1 is left as is.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Ln SET Bloqueia_Exportacoes = 0 WHERE Bloqueia_Exportacoes IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GRM = 0 WHERE Export_GRM IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_FT = 0 WHERE Export_FT IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GT = 0 WHERE Export_GT IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GTO = 0 WHERE Export_GTO IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_OP = 0 WHERE Export_OP IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_OPNC = 0 WHERE Export_OPNC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_OPM = 0 WHERE Export_OPM IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_ORC = 0 WHERE Export_ORC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_OPMT = 0 WHERE Export_OPMT IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_NTD = 0 WHERE Export_NTD IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_NTC = 0 WHERE Export_NTC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_FTA = 0 WHERE Export_FTA IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_NTCA = 0 WHERE Export_NTCA IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_VND = 0 WHERE Export_VND IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_DEV = 0 WHERE Export_DEV IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_EMP = 0 WHERE Export_EMP IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_ENC = 0 WHERE Export_ENC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_NC = 0 WHERE Export_NC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        ' The _FC columns are distinct from their plain counterparts, such as Export_FT and
        ' Export_FT_FC, so each one needs its own statement.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_FT_FC = 0 WHERE Export_FT_FC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GRM_FC = 0 WHERE Export_GRM_FC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GT_FC = 0 WHERE Export_GT_FC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_GTO_FC = 0 WHERE Export_GTO_FC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_VND_FC = 0 WHERE Export_VND_FC IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Cb SET Export_FR = 0 WHERE Export_FR IS NULL", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")


        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("DELETE Documento_Work_Ln WHERE CodAuto IN (SELECT dwln.CodAuto FROM Documento_Work_Ln dwln WHERE dwln.CodLinhaDocumento NOT IN (SELECT dln.Codigo_Auto FROM Documento_Ln dln))", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        ' The same orphan cleanup runs for the second and third work-line tables, each checked
        ' against Documento_Ln and not against the other work tables.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("DELETE Documento_Work_Ln_2 WHERE CodAuto IN (SELECT dwln2.CodAuto FROM Documento_Work_Ln_2 dwln2 WHERE dwln2.CodLinhaDocumento NOT IN (SELECT dln.Codigo_Auto FROM Documento_Ln dln))", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("DELETE Documento_Work_Ln_3 WHERE CodAuto IN (SELECT dwln3.CodAuto FROM Documento_Work_Ln_3 dwln3 WHERE dwln3.CodLinhaDocumento NOT IN (SELECT dln.Codigo_Auto FROM Documento_Ln dln))", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")

        ' This runs opposite to the flag repairs: 0 becomes NULL, so an unset width is stored as
        ' NULL. A row with VLargura 120, or one already NULL, is left alone.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Ln SET VLargura = NULL WHERE VLargura = 0", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE Documento_Ln SET VAltura = NULL WHERE VAltura = 0", "Base de Dados Corrigida!", "Erro ao Corrigir Base de Dados!")

        ' No call result is read here, so the form closes after the last statement is issued.
        Me.Close()
    End Sub
End Class

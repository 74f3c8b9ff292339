Namespace BrirobexDatasetTableAdapters
    Partial Class PAGAMENTO_AUTO_CLI_LNTableAdapter

    End Class

End Namespace

Namespace BrirobexDatasetTableAdapters

    Partial Class PAGAMENTO_AUTO_CLI_LNTableAdapter

    End Class

End Namespace

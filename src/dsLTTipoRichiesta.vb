Partial Class dsLTTipoRichiesta

End Class

Partial Class dsLTTipoRichiesta
    Partial Class LTTipoRichiestaDataTable

    End Class

End Class

' Adds a tblEth row-changing event handler that takes no action.
Partial Class DSet
    Partial Class tblEthDataTable

        ''' <summary>
        ''' Runs before each tblEth row change; changes pass unaltered.
        ''' </summary>
        Private Sub tblEthDataTable_tblEthRowChanging(ByVal sender As System.Object, ByVal e As tblEthRowChangeEvent) Handles Me.tblEthRowChanging

        End Sub

    End Class

End Class

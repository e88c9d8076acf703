Namespace clsSNAME

    ''' <summary>その他名称 (SNAME): set mudtSNAME(0).mintKAISYA, mintMAIN and mlngSUB, then fncその他名_get.</summary>
    Public Class mclsSNAME

        ''' <summary>
        ''' The three key fields are inputs, and mdecVALUE1 is the only output.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
        End Structure

        ''' <summary>
        ''' Must hold an open connection before fncその他名_get is called.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' Only element 0 is used, as a single request and result slot.
        ''' </summary>
        Public mudtSNAME(0) As Data

        ''' <summary>Fills mdecVALUE1 of mudtSNAME(0); False when the key has no row.</summary>
        Public Function fncその他名_get() As Boolean
            Dim cmd As New OracleCommand("SELECT VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", mcnnMate)
            With mudtSNAME(0)
                cmd.Parameters.Add(New OracleParameter("KAISYA", .mintKAISYA))
                cmd.Parameters.Add(New OracleParameter("MAIN", .mintMAIN))
                cmd.Parameters.Add(New OracleParameter("SUB", .mlngSUB))
            End With
            Using dr As OracleDataReader = cmd.ExecuteReader()
                ' When there is no row, mdecVALUE1 keeps its previous value.
                If Not dr.Read() Then Return False
                ' CDec throws when VALUE1 is DBNull.
                mudtSNAME(0).mdecVALUE1 = CDec(dr.Item("VALUE1"))
            End Using
            Return True
        End Function
    End Class

End Namespace

Namespace clsTENPO

    ''' <summary>Store master (TENPO): set mudtTENPO(0).mintKAISYA and mintCD, then fnc店舗_get.</summary>
    Public Class mclsTENPO

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrADDR1 As String
            Public mstrADDR2 As String
            Public mstrTEL As String
            Public mstrFAX As String
        End Structure

        ''' <summary>
        ''' Must be open before fnc店舗_get is called.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mudtTENPO(0) As Data

        ''' <summary>Fills address, TEL and FAX of mudtTENPO(0); False when the store has no row.</summary>
        Public Function fnc店舗_get() As Boolean
            ' Only the address and phone columns are read, and mintKAISYA and mintCD are left as
            ' they were.
            Dim cmd As New OracleCommand("SELECT ADDR1, ADDR2, TEL, FAX FROM TENPO WHERE KAISYA = :KAISYA AND CD = :CD", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("KAISYA", mudtTENPO(0).mintKAISYA))
            cmd.Parameters.Add(New OracleParameter("CD", mudtTENPO(0).mintCD))
            Using dr As OracleDataReader = cmd.ExecuteReader()
                ' When there is no row, the four text fields keep their previous values.
                If Not dr.Read() Then Return False
                With mudtTENPO(0)
                    ' DBNull columns become "" through ToString.
                    .mstrADDR1 = dr.Item("ADDR1").ToString
                    .mstrADDR2 = dr.Item("ADDR2").ToString
                    .mstrTEL = dr.Item("TEL").ToString
                    .mstrFAX = dr.Item("FAX").ToString
                End With
            End Using
            Return True
        End Function
    End Class

End Namespace

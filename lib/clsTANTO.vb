Namespace clsTANTO

    ''' <summary>Staff master (TANTO): set mudtTANTO(0).mintKAISYA and mlngCD, then fnc担当者_get.</summary>
    Public Class mclsTANTO

        Public Structure Data
            Public mintKAISYA As Integer
            Public mlngCD As Long
            Public mstrNM As String
        End Structure

        ''' <summary>
        ''' Must be open before fnc担当者_get is called.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mudtTANTO(0) As Data

        ''' <summary>Fills mudtTANTO(0).mstrNM; False when the staff code has no row.</summary>
        Public Function fnc担当者_get() As Boolean
            Dim cmd As New OracleCommand("SELECT NM FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("KAISYA", mudtTANTO(0).mintKAISYA))
            cmd.Parameters.Add(New OracleParameter("CD", mudtTANTO(0).mlngCD))
            Using dr As OracleDataReader = cmd.ExecuteReader()
                ' When the code has no row, mstrNM keeps its previous value.
                If Not dr.Read() Then Return False
                ' A DBNull name becomes "" through ToString.
                mudtTANTO(0).mstrNM = dr.Item("NM").ToString
            End Using
            Return True
        End Function
    End Class

End Namespace

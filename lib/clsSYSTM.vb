Namespace clsSYSTM

    ''' <summary>The company's system record (SYSTM): set mudtSYSTM(0).mintKAISYA, then fncシステム_get.</summary>
    Public Class mclsSYSTM

        ''' <summary>
        ''' mintKAISYA is the input key, and the other fields are filled from the row.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mstrNM As String
            Public mstrZIPCD As String
            Public mstrADDR1 As String
            Public mstrADDR2 As String
            Public mstrTEL As String
            Public mstrFAX As String
            ''' <summary>Lines of an order page, less one.</summary>
            Public mintHADENGYO As Integer
            ''' <summary>期首 month.</summary>
            Public mintHAJIME As Integer
            ''' <summary>締日 day.</summary>
            Public mintSIME As Integer
        End Structure

        ''' <summary>
        ''' Must be open before fncシステム_get is called.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mudtSYSTM(0) As Data

        Public Sub subシステム_Clear_All()
            ' ReDim gives a fresh element, which clears mintKAISYA too, so the company must be set
            ' again before the next read.
            ReDim mudtSYSTM(0)
        End Sub

        ''' <summary>Fills mudtSYSTM(0) from the row of its company; False when there is none.</summary>
        Public Function fncシステム_get() As Boolean
            ' All columns are selected, but only the columns named below are copied.
            Dim cmd As New OracleCommand("SELECT * FROM SYSTM WHERE KAISYA = :KAISYA", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("KAISYA", mudtSYSTM(0).mintKAISYA))
            Using dr As OracleDataReader = cmd.ExecuteReader()
                ' When there is no row, the previous field values stay as they were.
                If Not dr.Read() Then Return False
                With mudtSYSTM(0)
                    .mstrNM = dr.Item("NM").ToString
                    .mstrZIPCD = dr.Item("ZIPCD").ToString
                    .mstrADDR1 = dr.Item("ADDR1").ToString
                    .mstrADDR2 = dr.Item("ADDR2").ToString
                    .mstrTEL = dr.Item("TEL").ToString
                    .mstrFAX = dr.Item("FAX").ToString
                    ' CInt throws when one of these three columns is DBNull, after the string
                    ' fields are already filled.
                    .mintHADENGYO = CInt(dr.Item("HADENGYO"))
                    .mintHAJIME = CInt(dr.Item("HAJIME"))
                    .mintSIME = CInt(dr.Item("SIME"))
                End With
            End Using
            Return True
        End Function
    End Class

End Namespace

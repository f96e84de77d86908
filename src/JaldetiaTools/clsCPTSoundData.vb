Namespace Global.JaldetiaTools

    ''' <summary>
    ''' One CPT sounding: its data table, with depth in column 0 and a participant for each column after it.
    ''' </summary>
    Public Class clsCPTSoundData

        Public ReadOnly Table As DataTable
        Public ReadOnly Participant As New List(Of clsParticipant)

        Public Sub New(tbl As DataTable)
            Table = tbl
            For intCol As Integer = 1 To tbl.Columns.Count - 1
                Participant.Add(New clsParticipant With {.ParticipantName = tbl.Columns(intCol).ColumnName})
            Next
        End Sub

        ''' <summary>
        ''' The values of column intCol, row by row (column 0 is depth).
        ''' </summary>
        Public Function Value(intCol As Integer) As Double()
            Return (From row As DataRow In Table.Rows Select CDbl(row(intCol))).ToArray()
        End Function

    End Class

    Public Class clsParticipant
        Public ParticipantName As String
    End Class

    Public Module mdlSoundData

        ''' <summary>
        ''' The soundings the program holds, one for each imported file.
        ''' </summary>
        Public objSoundData As New List(Of clsCPTSoundData)

        ''' <summary>
        ''' Held by DrawChart while it redraws a chart.
        ''' </summary>
        Public mut1 As New Threading.Mutex()

        ''' <summary>
        ''' Sounding number k, zero-based, of objSoundData.
        ''' </summary>
        Public Function Test(k As Integer) As clsCPTSoundData
            Return objSoundData(k)
        End Function

    End Module

End Namespace

' Stand-in for the ISisFunctions helper library: a byte count as B, KB, MB or GB text.
Namespace ISisFunctions
    Public Module Bytes_To_KbMbGb
        Public Function SetBytes(Bytes As Double) As String
            Dim units = {"B", "KB", "MB", "GB", "TB"}
            Dim unit = 0
            While Bytes >= 1024 AndAlso unit < units.Length - 1
                Bytes /= 1024
                unit += 1
            End While
            Return String.Format("{0:0.##} {1}", Bytes, units(unit))
        End Function
    End Module
End Namespace

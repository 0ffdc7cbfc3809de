Imports System.IO

''' <summary>
''' The standard CRC-32 (polynomial EDB88320, reflected, initial and final value FFFFFFFF) of a
''' stream or a byte array, returned as a signed Integer with the same 32 bits. The chunked upload
''' sends Hex() of each chunk's value and compares the whole file's value with the server's.
''' </summary>
Public Class CRC32

    Private Shared ReadOnly table As UInteger() = BuildTable()

    Private Shared Function BuildTable() As UInteger()
        Dim t(255) As UInteger
        For n As UInteger = 0 To 255
            Dim c As UInteger = n
            For k As Integer = 0 To 7
                If (c And 1UI) <> 0 Then
                    c = &HEDB88320UI Xor (c >> 1)
                Else
                    c = c >> 1
                End If
            Next
            t(CInt(n)) = c
        Next
        Return t
    End Function

    ''' <summary>Reads the stream from its current position to its end.</summary>
    Public Function GetCrc32(ByVal stream As Stream) As Integer
        Dim crc As UInteger = &HFFFFFFFFUI
        Dim buffer(65535) As Byte
        Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
        While count > 0
            crc = Update(crc, buffer, count)
            count = stream.Read(buffer, 0, buffer.Length)
        End While
        Return ToInteger(crc Xor &HFFFFFFFFUI)
    End Function

    Public Function GetCrc32(ByVal bytes As Byte()) As Integer
        Return ToInteger(Update(&HFFFFFFFFUI, bytes, bytes.Length) Xor &HFFFFFFFFUI)
    End Function

    Private Shared Function Update(ByVal crc As UInteger, ByVal bytes As Byte(), ByVal count As Integer) As UInteger
        For i As Integer = 0 To count - 1
            crc = table(CInt((crc Xor bytes(i)) And &HFFUI)) Xor (crc >> 8)
        Next
        Return crc
    End Function

    Private Shared Function ToInteger(ByVal value As UInteger) As Integer
        Return BitConverter.ToInt32(BitConverter.GetBytes(value), 0)
    End Function

End Class

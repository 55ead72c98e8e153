''' <summary>
''' Decrypts data in place and returns the same array: each byte is XORed with key(1), with the
''' previous encrypted byte plus 3, and with one byte from a linear congruential generator seeded
''' from key(0), key(2) and the length, two bytes per step.
''' </summary>
Friend Module KeystreamCipher

    Public Function DecryptBytes(ByVal key As Byte(), ByVal data As Byte()) As Byte()
        Dim salt As Byte = key(1)
        Dim length As Integer = data.Length
        Dim previous As Byte = CByte(((length + 11) Xor (salt + 7)) And &HFF)
        Dim state As UInteger = (key(0) Or (CUInt(key(2)) << 8)) + (CUInt(previous) << 3)
        Dim word As UShort = 0
        For i As Integer = 0 To length - 1
            If (i And 1) = 0 Then
                state = CUInt((state * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                word = CUShort(state >> 16)
            End If
            Dim low As Byte = CByte(word And &HFF)
            word >>= 8
            Dim current As Byte = data(i)
            data(i) = CByte((current Xor salt Xor (previous + 3) Xor low) And &HFF)
            previous = current
        Next
        Return data
    End Function

End Module

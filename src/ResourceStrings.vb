' Decodes numbered strings from an encrypted embedded resource on first use and caches them, so
' ResolveString works as a lookup table for the rest of the program. Each number is XORed into a
' stream offset, where a record holds an optional key and a masked length before the encrypted
' bytes. KeystreamCipher decrypts those bytes, and a further pass mixes in the assembly's public
' key token.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text

Friend Module ResourceStrings

    Private reader As BinaryReader
    Private sharedKey As Byte()
    Private fixedKeyLength As Short
    Private hashMode As Boolean
    Private publicKeyToken As Byte()
    Private allLoaded As Boolean
    ''' <summary>
    ''' Capacity matches the record count; once 334 strings are cached, the stream and keys are
    ''' released.
    ''' </summary>
    Private ReadOnly cache As New Dictionary(Of Integer, String)(334)

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ResolveString(ByVal id As Integer) As String
        Dim cached As String = Nothing
        ' After everything is cached, lookups skip the lock, and an unknown number returns
        ' Nothing.
        If allLoaded Then
            cache.TryGetValue(id, cached)
            Return cached
        End If
        ' The lock stops two threads from moving the shared reader's position at once.
        SyncLock cache
            Dim text As String = Nothing
            If cache.TryGetValue(id, text) Then
                Return text
            End If
            If reader Is Nothing Then
                Dim executing As Assembly = Assembly.GetExecutingAssembly()
                hashMode = False
                reader = New BinaryReader(executing.GetManifestResourceStream(ChrW(&H2001) & ChrW(&H2008) & ChrW(&H2007) & ChrW(&H2006) & ChrW(&H2005) & ChrW(&H2006) & ChrW(&H2009) & ChrW(&H2005) & ChrW(&H2005) & ChrW(&H2002) & ChrW(&H2005) & ChrW(&H200A) & ChrW(&H2007) & ChrW(&H2001)))
                ' A masked header of zero means keys are stored per record, with a fixed length
                ' or, when that is -1, a length in each record; otherwise it is the size of one
                ' shared key.
                Dim header As Short = CShort(reader.ReadInt16() Xor -21209)
                If header = 0 Then
                    fixedKeyLength = CShort(reader.ReadInt16() Xor 26707)
                Else
                    sharedKey = reader.ReadBytes(header)
                End If
                Dim name As AssemblyName = executing.GetName()
                publicKeyToken = name.GetPublicKeyToken()
                ' An unsigned assembly yields an empty token, which is treated as no token.
                If publicKeyToken IsNot Nothing AndAlso publicKeyToken.Length = 0 Then
                    publicKeyToken = Nothing
                End If
            End If
            Dim position As Integer = id Xor -638219067
            reader.BaseStream.Position = position
            Dim key As Byte()
            If sharedKey IsNot Nothing Then
                key = sharedKey
            Else
                Dim keyLength As Short
                If fixedKeyLength = -1 Then
                    keyLength = BitConverter.ToInt16(BitConverter.GetBytes(reader.ReadInt16() Xor 6950 Xor position), 0)
                Else
                    keyLength = fixedKeyLength
                End If
                If keyLength = 0 Then
                    key = Nothing
                Else
                    key = reader.ReadBytes(keyLength)
                End If
            End If
            Dim length As Integer = reader.ReadInt32() Xor position Xor 2146068285
            ' A set top bit marks one byte per character and is cleared to get the byte count.
            Dim isAnsi As Boolean = (length And Integer.MinValue) <> 0
            If isAnsi Then
                length = length And Integer.MaxValue
            End If
            Dim data As Byte() = KeystreamCipher.DecryptBytes(key, reader.ReadBytes(length))
            If (publicKeyToken IsNot Nothing) <> hashMode Then
                For i As Integer = 0 To length - 1
                    ' Rotates the token byte left by three within a byte, so 0x81 becomes 0x0C;
                    ' the first eight token bytes repeat along the data.
                    Dim mixer As Byte = publicKeyToken(i And 7)
                    mixer = (mixer << 3) Or (mixer >> 5)
                    data(i) = data(i) Xor mixer
                Next
            End If
            If isAnsi AndAlso Not hashMode Then
                Dim chars As Char() = New Char(length - 1) {}
                For j As Integer = 0 To length - 1
                    chars(j) = ChrW(data(j))
                Next
                text = New String(chars)
            Else
                text = Encoding.Unicode.GetString(data, 0, data.Length)
            End If
            If hashMode Then
                text = ((id + length) Xor 936568).ToString("X")
            End If
            text = String.Intern(text)
            cache.Add(id, text)
            If cache.Count = 334 Then
                reader.Close()
                reader = Nothing
                publicKeyToken = Nothing
                sharedKey = Nothing
                allLoaded = True
            End If
            Return text
        End SyncLock
    End Function

End Module

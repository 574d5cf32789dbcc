Namespace My
Friend Module ResourceStringReader1
    Private ReadOnly SyncRoot As New Object
    Private Cache As Dictionary(Of Integer, String)
    Friend Function GetString(ByVal Key As Integer, ByVal Start As Integer, ByVal Length As Integer) As String
        SyncLock SyncRoot
            ' Used as both the cache key and the Random seed, so one Key always returns the first
            ' string cached for it, whatever Start and Length are passed.
            Dim AESKey As Integer = Key Xor 1081778755
            If Not (Cache Is Nothing) Then
                If Cache.ContainsKey(AESKey) Then
                    Return Cache(AESKey) 'Already extracted!
                End If
            End If
            Dim localAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim resourceData As Byte()
            Using resourceStream As System.IO.Stream = localAssembly.GetManifestResourceStream("e74bf706825c4d39b19faa7a3c7a1765")
                ReDim resourceData(CInt(resourceStream.Length) - 1)
                resourceStream.Read(resourceData, 0, System.Convert.ToInt32(resourceStream.Length))
            End Using
            Dim offset As Integer = Start
            Dim TokenBytes() As Byte = localAssembly.GetName.GetPublicKeyToken
            ' Offsets depend on the signing key, so re-signing the assembly moves every read.
            If (TokenBytes IsNot Nothing) AndAlso (TokenBytes.Length = 8) Then
                Dim TokenPart1 As Integer = System.BitConverter.ToInt32(TokenBytes, 0)
                Dim TokenPart2 As Integer = System.BitConverter.ToInt32(TokenBytes, 4)
                offset = offset Xor TokenPart1 Xor TokenPart2
            Else
                offset = offset Xor 1407673326
            End If
            ' Should be even, because Encoding.Unicode uses two bytes per character; for example,
            ' 10 bytes give 5 characters.
            Dim byteCount As Integer = Length Xor 70457611
            Dim textBytes As Byte() = New Byte(byteCount - 1) {}
            Dim targetIndex As Integer = 0
            ' The whole range must fit inside the resource, or the call throws and caches nothing.
            For i As Integer = offset To offset + byteCount - 1
                textBytes(targetIndex) = resourceData(i)
                targetIndex += 1
            Next
            Dim keyStream As Byte() = New Byte(byteCount - 1) {}
            ' The same seed gives the same bytes, and XOR with them undoes the stored XOR.
            Dim generator As New Random(AESKey)
            generator.NextBytes(keyStream)
            For i As Integer = 0 To byteCount - 1
                textBytes(i) = textBytes(i) Xor keyStream(i)
            Next
            Dim result As String = System.Text.Encoding.Unicode.GetString(textBytes)
            If (Cache Is Nothing) Then Cache = New Dictionary(Of Integer, String)
            Cache.Add(AESKey, result)
            Return result
        End SyncLock
    End Function
End Module
End Namespace

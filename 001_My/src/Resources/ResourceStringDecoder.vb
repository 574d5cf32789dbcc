' Decodes strings stored as bytes in an embedded manifest resource, from three scrambled integer
' arguments. Under a shared lock, the key becomes a cache id, the whole resource is read, and the
' start is unscrambled with the assembly's public key token, or with a fixed constant if there is
' no 8-byte token. The requested bytes are then XORed with a Random stream seeded by the id and
' read as UTF-16. Results are cached by id.
Imports System.IO
Imports System.Reflection
Imports System.Text

Namespace My.Resources

    Friend NotInheritable Class ResourceStringDecoder

        Private Shared ReadOnly SyncRoot As Object = New Object()
        ''' <summary>
        ''' Created on the first cache miss and read or written only while SyncRoot is held.
        ''' </summary>
        Private Shared Cache As Dictionary(Of Integer, String)

        Private Sub New()
        End Sub

        Friend Shared Function Decode(ByVal key As Integer, ByVal start As Integer, ByVal length As Integer) As String
            ' The whole lookup-decode-store sequence runs under the lock, so two threads cannot
            ' both miss the same id and then Add it twice.
            SyncLock SyncRoot
                Dim id As Integer = key Xor 1519481119
                If Cache IsNot Nothing AndAlso Cache.ContainsKey(id) Then
                    Return Cache(id)
                End If

                Dim asm As Assembly = Assembly.GetExecutingAssembly()
                Dim data As Byte()
                Using stream As Stream = asm.GetManifestResourceStream("51f5daeea0eb47ffa799148c5752d1d2")
                    data = New Byte(CInt(stream.Length) - 1) {}
                    stream.Read(data, 0, Convert.ToInt32(stream.Length))
                End Using

                Dim offset As Integer = start
                Dim token As Byte() = asm.GetName().GetPublicKeyToken()
                If token IsNot Nothing AndAlso token.Length = 8 Then
                    Dim low As Integer = BitConverter.ToInt32(token, 0)
                    Dim high As Integer = BitConverter.ToInt32(token, 4)
                    ' The token's two 4-byte halves are XORed together and then applied to the
                    ' start, so changing the signing key changes every offset.
                    offset = offset Xor (low Xor high)
                Else
                    offset = offset Xor 827013306
                End If

                Dim count As Integer = length Xor 1727216094
                Dim buffer As Byte() = New Byte(count - 1) {}
                Dim index As Integer = 0
                For i As Integer = offset To offset + count - 1
                    buffer(index) = data(i)
                    index += 1
                Next

                Dim mask As Byte() = New Byte(count - 1) {}
                ' Seeding with the id gives the same mask on every call for that id.
                Dim rng As New Random(id)
                rng.NextBytes(mask)
                For i As Integer = 0 To count - 1
                    buffer(i) = buffer(i) Xor mask(i)
                Next

                Dim text As String = Encoding.Unicode.GetString(buffer)
                If Cache Is Nothing Then
                    Cache = New Dictionary(Of Integer, String)()
                End If
                ' Add cannot hit a duplicate here, because the lock has held since the ContainsKey
                ' check.
                Cache.Add(id, text)
                Return text
            End SyncLock
        End Function

    End Class

End Namespace

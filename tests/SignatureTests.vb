''' <summary>
''' Checks form.checkSignature, which takes either the data bytes or a file path together with a
''' base64 signature. A signature made by Sign with the default key passes for both. One changed
''' bit, another key's signature or text that is not base64 each give False rather than an
''' exception.
''' </summary>
Public Class SignatureTests
    Private Shared ReadOnly Data As Byte() = Text.Encoding.UTF8.GetBytes("programm.exe" & vbCrLf & "liesmich.txt")

    <Fact>
    Public Sub CheckSignatureAcceptsDataAndAFileSignedWithTheKey()
        Dim file As String = Path.Combine(NewFolder(), "programm.exe")
        IO.File.WriteAllBytes(file, Data)
        WithForm(Sub(form)
                     Assert.True(form.checkSignature(Data, Sign(Data)))
                     Assert.True(form.checkSignature(file, Sign(Data)))
                 End Sub)
    End Sub

    <Fact>
    Public Sub CheckSignatureRefusesChangedDataOtherKeysAndNonBase64()
        Dim changed As Byte() = CType(Data.Clone(), Byte())
        ' The first byte, 'p' (0x70), becomes 'q' (0x71).
        changed(0) = changed(0) Xor CByte(1)
        Dim otherKey As String
        Using rsa As New Security.Cryptography.RSACryptoServiceProvider(2048)
            otherKey = rsa.ToXmlString(True)
        End Using
        WithForm(Sub(form)
                     Assert.False(form.checkSignature(changed, Sign(Data)))
                     Assert.False(form.checkSignature(Data, Sign(Data, otherKey)))
                     Assert.False(form.checkSignature(Data, "kein base64!"))
                 End Sub)
    End Sub
End Class

Namespace Global.caBasic

    ''' <summary>
    ''' The text cipher of Cifrados (strEncryptMelorada: *.crypt and bdCifRtfs) and Prévios (my_Encode:
    ''' *.CryptPlus). An encrypted text is a mark followed by Base64 (ASCII only, so it survives any store or
    ''' file byte for byte) of a random salt and the UTF-8 text XORed with a key stream drawn from the password
    ''' (PBKDF2, then HMAC-SHA256 of a block counter). A wrong password gives other text, never an error;
    ''' a text without the mark, or damaged Base64, throws.
    ''' </summary>
    Partial Public Class cBasic

        Private Const marcaCifrado As String = "DVXC1:"
        Private Const marcaCryptPlus As String = "DVXP1:"
        Private Const lenSal As Integer = 16

        ''' <summary>
        ''' Encrypts a text, or decrypts one it encrypted (recognised by its mark): the same call both ways.
        ''' </summary>
        Public Function strEncryptMelorada(ByVal texto As String, ByVal senha As String) As String
            Return cifra(texto, Not texto.StartsWith(marcaCifrado, StringComparison.Ordinal), senha, marcaCifrado)
        End Function

        ''' <summary>
        ''' codificar True encrypts texto, False decrypts it.
        ''' </summary>
        Public Function my_Encode(ByVal texto As String, ByVal codificar As Boolean, ByVal senha As String) As String
            Return cifra(texto, codificar, senha, marcaCryptPlus)
        End Function

        Private Shared Function cifra(ByVal texto As String, ByVal codificar As Boolean, ByVal senha As String, ByVal marca As String) As String
            Dim sal() As Byte
            Dim dados() As Byte
            If codificar Then
                sal = New Byte(lenSal - 1) {}
                Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                    rng.GetBytes(sal)
                End Using
                dados = System.Text.Encoding.UTF8.GetBytes(texto)
            Else
                If Not texto.StartsWith(marca, StringComparison.Ordinal) Then Throw New FormatException("Texto não cifrado.")
                Dim tudo() As Byte = Convert.FromBase64String(texto.Substring(marca.Length))
                If tudo.Length < lenSal Then Throw New FormatException("Texto cifrado incompleto.")
                sal = tudo.Take(lenSal).ToArray()
                dados = tudo.Skip(lenSal).ToArray()
            End If
            Dim chave() As Byte
            Using kdf As New System.Security.Cryptography.Rfc2898DeriveBytes(senha, sal, 10000)
                chave = kdf.GetBytes(32)
            End Using
            Using mac As New System.Security.Cryptography.HMACSHA256(chave)
                Dim bloco() As Byte = Nothing
                For i As Integer = 0 To dados.Length - 1
                    If i Mod 32 = 0 Then bloco = mac.ComputeHash(BitConverter.GetBytes(i \ 32))
                    dados(i) = dados(i) Xor bloco(i Mod 32)
                Next
            End Using
            If codificar Then Return marca & Convert.ToBase64String(sal.Concat(dados).ToArray())
            Return System.Text.Encoding.UTF8.GetString(dados)
        End Function

    End Class

End Namespace

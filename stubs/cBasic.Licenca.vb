' STAND-IN for cBasic.GenLicenca, the activation key expected for a disk serial. The key maker
' is not part of this project, so this stand-in always answers String.Empty: mLicenca refuses an
' empty typed key before comparing, and the login grants a licence only for a non-empty stored
' key, so no key is ever valid and the program runs unlicensed (ten records per module).
Namespace Global.caBasic

    Partial Public Class cBasic

        Public Function GenLicenca(ByVal SN_HD As String) As String
            Return String.Empty
        End Function

    End Class

End Namespace

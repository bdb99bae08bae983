Namespace Global.caBasic

    ''' <summary>
    ''' General services of the program (doBas). Its members are spread over partial files by topic.
    ''' </summary>
    Partial Public Class cBasic

        ''' <summary>
        ''' Closes every store: all their files are VB file numbers.
        ''' </summary>
        Public Sub CloseAll()
            FileClose()
        End Sub

    End Class

End Namespace

Namespace Global.caSharp

    Public Class ExtendedRichTextBox
        Inherits System.Windows.Forms.RichTextBox

        Public Class CharStyle
        End Class

        Public Class ParaListStyle
            Public Enum ListType
                None = 0
            End Enum
            Public Enum ListStyle
                None = 0
            End Enum
        End Class

        Public Class ParaLineSpacing
            Public Enum LineSpacingStyle
                [Single] = 0
            End Enum
        End Class

        Public Enum OffsetType
            None = 0
        End Enum

    End Class

End Namespace

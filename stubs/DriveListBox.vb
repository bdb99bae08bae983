' STAND-IN: the VB6 DriveListBox of Microsoft.VisualBasic.Compatibility (the VB6 compatibility
' library is not on this machine). A drop-down list of the machine's drives that starts on the
' current drive; Drive answers the chosen item as the VB6 control does, "c: [label]".
' On Windows it lists every drive letter. Elsewhere it lists the root file system as "c:", the
' letter that MONO_IOMAP turns into "/" in every path.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            If System.Environment.OSVersion.Platform = System.PlatformID.Win32NT Then
                Dim atual As String = System.IO.Path.GetPathRoot(System.Environment.CurrentDirectory).ToLower
                For Each d As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                    Items.Add(Item(d.Name.Substring(0, 2).ToLower, d))
                    If d.Name.ToLower = atual Then SelectedIndex = Items.Count - 1
                Next
            Else
                Items.Add(Item("c:", New System.IO.DriveInfo("/")))
                SelectedIndex = 0
            End If
        End Sub

        ''' <summary>The chosen drive, "c: [label]" ("c:" when it has no label).</summary>
        Public ReadOnly Property Drive As String
            Get
                Return Text
            End Get
        End Property

        Private Shared Function Item(ByVal letra As String, ByVal d As System.IO.DriveInfo) As String
            Dim rotulo As String = ""
            Try
                If d.IsReady Then rotulo = d.VolumeLabel
            Catch ex As System.Exception
            End Try
            If rotulo = "" Then Return letra
            Return letra & " [" & rotulo & "]"
        End Function

    End Class

End Namespace

Namespace Global.caBasic

    Partial Public Class cBasic

        Private Declare Auto Function GetVolumeInformation Lib "kernel32" (ByVal lpRootPathName As String,
            ByVal lpVolumeNameBuffer As System.Text.StringBuilder, ByVal nVolumeNameSize As Integer,
            ByRef lpVolumeSerialNumber As UInteger, ByRef lpMaximumComponentLength As UInteger,
            ByRef lpFileSystemFlags As UInteger, ByVal lpFileSystemNameBuffer As System.Text.StringBuilder,
            ByVal nFileSystemNameSize As Integer) As Boolean

        Private Shared ReadOnly Property ehWindows As Boolean
            Get
                Return Environment.OSVersion.Platform = PlatformID.Win32NT
            End Get
        End Property

        ' The root folder of a drive given as "c:", "C:\" or a path. Away from Windows a drive letter
        ' means "/", as MONO_IOMAP reads it, and a path means the mount point that holds it.
        Private Shared Function raizDisco(ByVal disco As String) As String
            If ehWindows Then Return Left(disco.Trim, 1) & ":\"
            If Not disco.Trim.StartsWith("/") Then Return "/"
            Dim raiz As String = "/"
            For Each d As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                Dim m As String = d.Name.TrimEnd("/"c) & "/"
                If (disco.Trim.TrimEnd("/"c) & "/").StartsWith(m) AndAlso m.Length > raiz.Length Then raiz = d.Name
            Next
            Return raiz
        End Function

        ''' <summary>
        ''' The volume serial of a drive ("c:") as 8 hexadecimal digits. Where volumes have no serial
        ''' (Linux), the digits are taken from the machine id and the mount point, so they stay the
        ''' same for that drive on that machine. It never throws: an unreadable drive gives "00000000".
        ''' </summary>
        Public Function serialNumberHD(ByVal drive As String) As String
            Try
                Dim raiz As String = raizDisco(drive)
                If ehWindows Then
                    Dim serie As UInteger
                    If Not GetVolumeInformation(raiz, Nothing, 0, serie, 0, 0, Nothing, 0) Then Return "00000000"
                    Return serie.ToString("X8")
                End If
                Dim idMaquina As String = ""
                If System.IO.File.Exists("/etc/machine-id") Then idMaquina = System.IO.File.ReadAllText("/etc/machine-id").Trim
                Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                    Dim h() As Byte = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(idMaquina & "|" & raiz))
                    Return BitConverter.ToUInt32(h, 0).ToString("X8")
                End Using
            Catch ex As Exception
                Return "00000000"
            End Try
        End Function

        ''' <summary>
        ''' Total and free space of a drive ("C:\", "c:" or a path), in GB with the given number of
        ''' decimals, as text for a message.
        ''' </summary>
        Public Function freeDisk(ByVal drive As String, ByVal decimais As Integer) As String
            Dim d As New System.IO.DriveInfo(raizDisco(drive))
            Const GB As Double = 1024.0R * 1024.0R * 1024.0R
            Return "Disco: " & d.Name & vbCrLf &
                   "Espaço total: " & FormatNumber(d.TotalSize / GB, decimais) & " GB" & vbCrLf &
                   "Espaço livre: " & FormatNumber(d.TotalFreeSpace / GB, decimais) & " GB"
        End Function

        ''' <summary>
        ''' The system's serial number and, when comCPU is not 0, the processor: through WMI on
        ''' Windows (BIOS serial, processor name and id); elsewhere the machine id and the
        ''' processor model from /proc/cpuinfo.
        ''' </summary>
        Public Function mySystemSerialNumber(ByVal comCPU As Integer) As String
            Dim serie As String = "", cpu As String = "", idCPU As String = ""
            If ehWindows Then
                serie = valorWMI("SELECT SerialNumber FROM Win32_BIOS", "SerialNumber")
                cpu = valorWMI("SELECT Name FROM Win32_Processor", "Name")
                idCPU = valorWMI("SELECT ProcessorId FROM Win32_Processor", "ProcessorId")
            Else
                If System.IO.File.Exists("/etc/machine-id") Then serie = System.IO.File.ReadAllText("/etc/machine-id").Trim
                For Each linha As String In System.IO.File.ReadAllLines("/proc/cpuinfo")
                    If linha.StartsWith("model name") Then
                        cpu = linha.Substring(linha.IndexOf(":"c) + 1).Trim
                        Exit For
                    End If
                Next
            End If
            Dim texto As String = "Número de série do sistema: " & serie
            If comCPU <> 0 Then
                texto &= vbCrLf & "Processador: " & cpu & " (" & Environment.ProcessorCount & " núcleos)"
                If idCPU <> "" Then texto &= vbCrLf & "ID do processador: " & idCPU
            End If
            Return texto
        End Function

        Private Shared Function valorWMI(ByVal consulta As String, ByVal campo As String) As String
            Using procura As New System.Management.ManagementObjectSearcher(consulta)
                For Each obj As System.Management.ManagementObject In procura.Get()
                    Return Trim(CStr(obj(campo)))
                Next
            End Using
            Return ""
        End Function

    End Class

End Namespace

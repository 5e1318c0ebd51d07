' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono: only the
' members that Get_WMI (bbwmm.vb) calls. Each class it asks for is answered from this machine's
' real facts (os-release, /proc, /sys/class/dmi, the machine id, the host name, the root disk).
Imports System.IO

Namespace Global.System.Management

    Public Class ObjectQuery
        Public Property QueryString As String
    End Class

    Public Class ManagementObjectSearcher
        Public ReadOnly Property Query As New ObjectQuery

        Public Function [Get]() As ManagementObjectCollection
            ' Only the class name after " from " is read, and any selected property list or WHERE
            ' clause is ignored, whereas WMI applies them.
            Dim cls As String = Query.QueryString.Substring(Query.QueryString.ToLower().IndexOf(" from ") + 6).Trim().ToLower()
            Dim o As New ManagementObject
            Select Case cls
                Case "win32_operatingsystem"
                    o("csname") = Environment.MachineName
                    o("caption") = OsRelease("PRETTY_NAME")
                    o("serialnumber") = ReadFact("/etc/machine-id")
                    o("installdate") = File.GetLastWriteTime("/etc/machine-id").ToString("yyyyMMddHHmmss")
                    o("systemdirectory") = "/usr/lib"
                    o("windowsdirectory") = "/"
                Case "win32_logicaldisk"
                    ' Size is handed back as a string here, whereas WMI gives Win32_LogicalDisk's
                    ' Size as a UInt64.
                    o("size") = New DriveInfo("/").TotalSize.ToString()
                    o("volumeserialnumber") = RootDevice()
                Case "win32_processor"
                    o("name") = CpuInfo("model name")
                    o("ProcessorId") = CpuInfo("vendor_id") & CpuInfo("cpu family") & CpuInfo("model") & CpuInfo("stepping")
                Case "win32_baseboard"
                    o("Product") = ReadFact("/sys/class/dmi/id/board_name")
                    o("Version") = ReadFact("/sys/class/dmi/id/board_version")
                Case "win32_computersystemproduct"
                    o("IdentifyingNumber") = ReadFact("/sys/class/dmi/id/product_serial")
                    o("UUID") = ReadFact("/sys/class/dmi/id/product_uuid")
                Case "win32_computersystem"
                    o("manufacturer") = ReadFact("/sys/class/dmi/id/sys_vendor")
                    o("model") = ReadFact("/sys/class/dmi/id/product_name")
                    o("TotalPhysicalMemory") = (CLng(Val(Field("/proc/meminfo", "MemTotal"))) * 1024).ToString()
            End Select
            ' One object comes back for every query, even when the class is not one of the cases
            ' above and the object holds no values, whereas WMI returns one object per matching
            ' instance, such as each disk or processor.
            Return New ManagementObjectCollection(o)
        End Function

        Private Shared Function ReadFact(path As String) As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ' The value after "name:" or "name=" on the first line of a file that starts with name.
        Private Shared Function Field(path As String, name As String) As String
            For Each line As String In ReadFact(path).Split(ControlChars.Lf)
                Dim p As Integer = line.IndexOfAny({":"c, "="c})
                If p > 0 AndAlso line.Substring(0, p).Trim() = name Then Return line.Substring(p + 1).Trim().Trim(""""c)
            Next
            Return ""
        End Function

        Private Shared Function CpuInfo(name As String) As String
            Return Field("/proc/cpuinfo", name)
        End Function

        Private Shared Function OsRelease(name As String) As String
            Return Field("/etc/os-release", name)
        End Function

        ' The root file system's device number (major:minor) from mountinfo, as eight hex digits.
        Private Shared Function RootDevice() As String
            For Each line As String In ReadFact("/proc/self/mountinfo").Split(ControlChars.Lf)
                Dim f As String() = line.Split(" "c)
                If f.Length > 4 AndAlso f(4) = "/" Then
                    Dim d As String() = f(2).Split(":"c)
                    Return (CInt(d(0)) * 65536 + CInt(d(1))).ToString("X8")
                End If
            Next
            Return ""
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public Property Item(name As String) As Object
            Get
                ' A name that was never set throws KeyNotFoundException here, whereas
                ' System.Management throws ManagementException for an unknown property.
                Return values(name)
            End Get
            Set(value As Object)
                values(name) = value
            End Set
        End Property
    End Class

    Public Class ManagementObjectCollection
        Private ReadOnly items As New List(Of ManagementObject)

        Friend Sub New(ParamArray objects As ManagementObject())
            items.AddRange(objects)
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(items)
        End Function

        Public Class ManagementObjectEnumerator
            Implements IDisposable
            Private ReadOnly items As List(Of ManagementObject)
            Private index As Integer = -1

            Friend Sub New(items As List(Of ManagementObject))
                Me.items = items
            End Sub

            Public ReadOnly Property Current As ManagementObject
                Get
                    Return items(index)
                End Get
            End Property

            Public Function MoveNext() As Boolean
                index += 1
                Return index < items.Count
            End Function

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

End Namespace

' Stand-in for WMI (GetObject("winmgmts:...")), compiled into the program only when it is built off
' Windows, where there is no WMI and the run-time's GetObject cannot bind a moniker. FormRegister's
' unchanged GetObject call resolves to the function below, which answers InstancesOf for the three
' classes FormRegister reads, with values read from this machine (/proc/cpuinfo, /sys) and ""
' where a value cannot be read.

Public Module WmiStandIn

    Public Function GetObject(ByVal PathName As String) As Object
        Return New WmiService
    End Function

    Public Class WmiService
        Public Function InstancesOf(ByVal ClassName As String) As Object
            Dim Item As New WmiItem
            Select Case ClassName
                Case "Win32_Processor"
                    Item.Name = CpuInfo("model name")
                    Item.Manufacturer = CpuInfo("vendor_id")
                    Item.MaxClockSpeed = ReadValue("/sys/devices/system/cpu/cpu0/cpufreq/cpuinfo_max_freq")
                    If Item.MaxClockSpeed <> "" Then Item.MaxClockSpeed = CStr(CLng(Item.MaxClockSpeed) \ 1000)
                Case "Win32_BaseBoard"
                    Item.SerialNumber = ReadValue("/sys/class/dmi/id/board_serial")
                    Item.Name = ReadValue("/sys/class/dmi/id/board_name")
                    Item.Manufacturer = ReadValue("/sys/class/dmi/id/board_vendor")
                    Item.Model = ReadValue("/sys/class/dmi/id/board_version")
                Case "Win32_BIOS"
                    Item.SerialNumber = ReadValue("/sys/class/dmi/id/product_serial")
                    Item.Manufacturer = ReadValue("/sys/class/dmi/id/bios_vendor")
                    Item.Version = ReadValue("/sys/class/dmi/id/bios_version")
            End Select
            Return New WmiItem() {Item}
        End Function
    End Class

    Public Class WmiItem
        Public UniqueID As String = ""
        Public SerialNumber As String = ""
        Public Name As String = ""
        Public Manufacturer As String = ""
        Public MaxClockSpeed As String = ""
        Public Model As String = ""
        Public IdentificationCode As String = ""
        Public Version As String = ""
    End Class

    Private Function ReadValue(ByVal FileName As String) As String
        Try
            Return System.IO.File.ReadAllText(FileName).Trim
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The value of the first "Field : value" line of /proc/cpuinfo, or "".
    ''' </summary>
    Private Function CpuInfo(ByVal Field As String) As String
        For Each Line As String In ReadValue("/proc/cpuinfo").Split(ControlChars.Lf)
            If Line.Contains(":") AndAlso Line.Substring(0, Line.IndexOf(":")).Trim = Field Then Return Line.Substring(Line.IndexOf(":") + 1).Trim
        Next
        Return ""
    End Function

End Module

' Stand-in for Windows Management Instrumentation, a Windows service that can't be had here. It
' answers the few questions Module_License asks with values read off this machine: the machine id
' for the board's serial number, /proc/cpuinfo for the processor id, and /proc/self/mountinfo for
' a mounted volume's name and serial number.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Module WmiMonikers
        ''' <summary>Any "winmgmts:" moniker gives this machine's WMI service.</summary>
        Public Function GetObject(ByVal pathName As String) As Object
            Return New WmiService()
        End Function
    End Module

    Public Class WmiService
        Public Function InstancesOf(ByVal className As String) As Object
            Return New List(Of BaseBoard) From {New BaseBoard()}
        End Function

        Public Function ExecQuery(ByVal query As String) As Object
            Return New List(Of Processor) From {New Processor()}
        End Function
    End Class

    Public Class BaseBoard
        Public ReadOnly Property SerialNumber As String
            Get
                Return File.ReadAllText("/etc/machine-id").Trim()
            End Get
        End Property
    End Class

    Public Class Processor
        ''' <summary>The processor's vendor, family, model and stepping, as hexadecimal.</summary>
        Public ReadOnly Property ProcessorId As String
            Get
                Dim cpu As String = File.ReadAllText("/proc/cpuinfo")
                Dim id As String = ""
                For Each field As String In {"cpu family", "model", "stepping"}
                    id &= CInt(Regex.Match(cpu, "^" & field & "\s*:\s*(\d+)", RegexOptions.Multiline).Groups(1).Value).ToString("X4")
                Next
                Return Regex.Match(cpu, "^vendor_id\s*:\s*(\S+)", RegexOptions.Multiline).Groups(1).Value & id
            End Get
        End Property
    End Class

    Public Class PropertyData
        Public Property Value As Object
    End Class

    ''' <summary>Win32_Logicaldisk='name': the volume mounted at that name, its source and device number.</summary>
    Public Class ManagementObject
        Private ReadOnly values As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal path As String)
            Dim mountPoint As String = Regex.Match(path, "'([^']*)'").Groups(1).Value
            For Each line As String In File.ReadAllLines("/proc/self/mountinfo")
                Dim f As String() = line.Split(" "c)
                If f(4) = mountPoint Then
                    Dim device As String() = f(2).Split(":"c)
                    values("VolumeName") = New PropertyData With {.Value = f(Array.IndexOf(f, "-") + 2)}
                    values("VolumeSerialnumber") = New PropertyData With {.Value = (CInt(device(0)) * 65536 + CInt(device(1))).ToString("X8")}
                End If
            Next
        End Sub

        Public ReadOnly Property Properties(ByVal name As String) As PropertyData
            Get
                Return values(name)
            End Get
        End Property
    End Class

End Namespace

' Stand-in for Windows' WMI (System.Management): only the members that SystemInformation calls,
' with real figures of this machine. Win32_LogicalDisk="C:" is the file system of the root
' folder, in bytes; Win32_OperatingSystem's memory sizes come from /proc/meminfo, in KB.
Namespace System.Management

    ''' <summary>
    ''' A property name that was never added throws KeyNotFoundException from the Dictionary in this
    ''' stub, unlike System.Management, which throws ManagementException.
    ''' </summary>
    Public Class ManagementObject
        Inherits ComponentModel.Component
        Public ReadOnly Properties As New PropertyDataCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal path As String)
            If path <> "Win32_LogicalDisk=""C:""" Then
                Throw New ArgumentException("Not found: " & path)
            End If
            Dim Drive As New IO.DriveInfo("/")
            Properties.Add("Size", New PropertyData(CULng(Drive.TotalSize)))
            Properties.Add("FreeSpace", New PropertyData(CULng(Drive.TotalFreeSpace)))
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property
    End Class

    Public Class ManagementClass
        Inherits ComponentModel.Component
        Private ReadOnly ClassName As String

        Public Sub New(ByVal path As String)
            ClassName = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            If ClassName <> "Win32_OperatingSystem" Then
                Throw New ArgumentException("Not found: " & ClassName)
            End If
            Dim OS As New ManagementObject()
            ' Lines read "MemTotal:       24570428 kB".
            For Each Line As String In IO.File.ReadAllLines("/proc/meminfo")
                Dim Fields() As String = Line.Split({" "c, ":"c}, StringSplitOptions.RemoveEmptyEntries)
                If Fields(0) = "MemTotal" Then OS.Properties.Add("TotalVisibleMemorySize", New PropertyData(CULng(Fields(1))))
                If Fields(0) = "MemAvailable" Then OS.Properties.Add("FreePhysicalMemory", New PropertyData(CULng(Fields(1))))
            Next
            Return New ManagementObjectCollection(New List(Of ManagementObject) From {OS})
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)
        Implements IDisposable

        Public Sub New(ByVal objects As IList(Of ManagementObject))
            MyBase.New(objects)
        End Sub

        ' Nothing is held open: the objects were read in full by GetInstances.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class PropertyDataCollection
        Inherits Dictionary(Of String, PropertyData)
    End Class

    Public Class PropertyData
        Public ReadOnly Value As Object

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

End Namespace

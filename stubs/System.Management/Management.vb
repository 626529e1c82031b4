' Stand-in for System.Management (WMI) under Mono: only the members the programs call.
' Win32_ComputerSystem and Win32_Processor are answered from this machine.
Imports System.Net.NetworkInformation

Public Class ManagementException
    Inherits SystemException

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class

Public Class ManagementObject
    Implements IDisposable

    Private ReadOnly Properties As Dictionary(Of String, Object)

    ''' <summary>
    ''' Path is "Class" or "Class.Key='Value'", as in "Win32_Processor.DeviceID='CPU0'".
    ''' </summary>
    Public Sub New(path As String)
        ' Only the class name before the first "." is read and the key is ignored, whereas the
        ' real ManagementObject binds to that one instance.
        Properties = ReadClass(path.Split("."c)(0))
    End Sub

    Default Public ReadOnly Property Item(propertyName As String) As Object
        Get
            Dim value As Object = Nothing
            If Not Properties.TryGetValue(propertyName, value) Then
                Throw New ManagementException("Not found")
            End If
            Return value
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

    Private Shared Function ReadClass(className As String) As Dictionary(Of String, Object)
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Select Case className.ToLowerInvariant()
            Case "win32_computersystem"
                Dim domainName As String = IPGlobalProperties.GetIPGlobalProperties().DomainName
                Dim joined As Boolean = domainName <> "" AndAlso domainName <> "(none)"
                values("Domain") = If(joined, domainName, "WORKGROUP")
                values("Workgroup") = If(joined, Nothing, "WORKGROUP")
                values("DomainRole") = If(joined, 1US, 0US)
                values("UserName") = Environment.UserDomainName & "\" & Environment.UserName
                values("Manufacturer") = ReadDmi("sys_vendor")
                values("Model") = ReadDmi("product_name")
                values("PCSystemType") = SystemType(ReadDmi("chassis_type"))
            Case "win32_processor"
                values("AddressWidth") = If(Environment.Is64BitOperatingSystem, 64US, 32US)
            Case Else
                Throw New ManagementException("Invalid class")
        End Select
        Return values
    End Function

    Private Shared Function ReadDmi(name As String) As String
        Dim file As String = "/sys/class/dmi/id/" & name
        If Not IO.File.Exists(file) Then Return Nothing
        Return IO.File.ReadAllText(file).Trim()
    End Function

    ''' <summary>
    ''' SMBIOS chassis type to the Win32 PCSystemType code.
    ''' </summary>
    Private Shared Function SystemType(chassis As String) As UShort
        Select Case Val(chassis)
            Case 3 To 7, 13, 15, 16, 24, 35, 36
                Return 1US
            Case 8 To 12, 14, 30 To 32
                Return 2US
            Case 17, 23, 28, 29
                Return 4US
            Case Else
                Return 0US
        End Select
    End Function
End Class

Public Class ManagementObjectSearcher
    Private ReadOnly ClassName As String

    ''' <summary>
    ''' Query is "SELECT * FROM Class"; the scope is the WMI namespace, root\CIMV2 here.
    ''' </summary>
    Public Sub New(scope As String, queryString As String)
        ' The scope is ignored and Get returns a List of exactly one object, whereas the real
        ' searcher runs the query and returns a ManagementObjectCollection of all matches.
        Dim words As String() = queryString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        ClassName = words(Array.FindIndex(words, Function(w) w.ToUpperInvariant() = "FROM") + 1)
    End Sub

    Public Function [Get]() As List(Of ManagementObject)
        Return New List(Of ManagementObject) From {New ManagementObject(ClassName)}
    End Function
End Class

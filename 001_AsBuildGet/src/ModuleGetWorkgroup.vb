' Queries WMI's Win32_ComputerSystem class and writes the domain, workgroup, role, user, maker,
' model and system type into two shared report strings. DialogMessage gets a tab-aligned block and
' WorkGroupMessage gets a block with space-padded labels. Both strings are declared in
' ModuleInitialize and are emptied at the start of each call. The numeric DomainRole and
' PCSystemType codes are turned into names through two lookups before either report is written. A
' ManagementException replaces WorkGroupMessage with an error block that carries the exception
' text.
Imports System.Management

Module ModuleGetWorkgroup

    Public Sub GetWorkgroup(ByVal CallModule As String)
        ' Both shared reports are emptied, so each call rebuilds them instead of adding to an
        ' earlier run.
        DialogMessage = ""
        WorkGroupMessage = ""

        ' Only ManagementException is caught; any other exception leaves this method with the
        ' reports partly built.
        Try
            Dim objWMIS = New ManagementObjectSearcher("root\CIMV2",
                "SELECT * FROM Win32_ComputerSystem")

            ' Each returned instance appends its own block to both reports.
            For Each objWMI As ManagementObject In objWMIS.Get
                ' WMI values arrive as Object and are converted to String, so a numeric code such
                ' as DomainRole becomes text like "1", which is why the cases below compare
                ' strings. A value of Nothing stays Nothing and prints as empty.
                Dim Domain As String = objWMI("Domain")
                Dim Workgroup As String = objWMI("Workgroup")
                Dim DomainRole As String = objWMI("DomainRole")
                Dim UserName As String = objWMI("UserName")
                Dim DomainRoleText As String = ""
                Dim Manufacturer As String = objWMI("Manufacturer")
                Dim Model As String = objWMI("Model")
                Dim PCSystemType As String = objWMI("PCSystemType")
                Dim PCSystemTypeText As String = ""

                ' Codes 0 to 5 are named; any other value, including Nothing, reads "Out of
                ' bounds".
                Select Case DomainRole
                    Case "0"
                        DomainRoleText = "Standalone Workstation"
                    Case "1"
                        DomainRoleText = "Member Workstation"
                    Case "2"
                        DomainRoleText = "Standalone Server"
                    Case "3"
                        DomainRoleText = "Member Server"
                    Case "4"
                        DomainRoleText = "Backup Domain Controller"
                    Case "5"
                        DomainRoleText = "Primary Domain Controller"
                    Case Else
                        DomainRoleText = "Out of bounds"
                End Select

                ' Codes 0 to 8 are named; anything else, including Nothing, reads "Out of bounds".
                Select Case PCSystemType
                    Case "0"
                        PCSystemTypeText = "Unspecified"
                    Case "1"
                        PCSystemTypeText = "Desktop"
                    Case "2"
                        PCSystemTypeText = "Mobile device"
                    Case "3"
                        PCSystemTypeText = "Workstation"
                    Case "4"
                        PCSystemTypeText = "Enterprise Server"
                    Case "5"
                        PCSystemTypeText = "SOHO Server"
                    Case "6"
                        PCSystemTypeText = "Appliance PC"
                    Case "7"
                        PCSystemTypeText = "Performance server"
                    Case "8"
                        PCSystemTypeText = "Maximum enum value"
                    Case Else
                        PCSystemTypeText = "Out of bounds"
                End Select

                ' Each label is padded and followed by a tab, so the values line up when the text
                ' is shown in a dialog.
                DialogMessage &= "----------------------------------------------------------------" & vbCrLf
                DialogMessage &= "Win32_ComputerSystem instance" & vbCrLf
                DialogMessage &= "----------------------------------------------------------------" & vbCrLf
                DialogMessage &= "Domain       " & vbTab & Domain & vbCrLf
                DialogMessage &= "Workgroup    " & vbTab & Workgroup & vbCrLf
                DialogMessage &= "DomainRole   " & vbTab & DomainRoleText & vbCrLf
                DialogMessage &= "UserName     " & vbTab & UserName & vbCrLf
                DialogMessage &= "Manufacturer " & vbTab & Manufacturer & vbCrLf
                DialogMessage &= "Model        " & vbTab & Model & vbCrLf
                DialogMessage &= "PCSystemType " & vbTab & PCSystemTypeText & vbCrLf
                '----------------------------------------------------------------

                WorkGroupMessage &=
                    "------------------------------------------------------" & vbCrLf &
                    WorkGroupMessage & "  Win32_ComputerSystem instance" & vbCrLf &
                    WorkGroupMessage & "------------------------------------------------------" & vbCrLf &
                    WorkGroupMessage & "  Domain          " & Domain & vbCrLf &
                    WorkGroupMessage & "  Workgroup       " & Workgroup & vbCrLf &
                    WorkGroupMessage & "  DomainRole      " & DomainRoleText & vbCrLf &
                    WorkGroupMessage & "  UserName        " & UserName & vbCrLf &
                    WorkGroupMessage & "  Manufacturer    " & Manufacturer & vbCrLf &
                    WorkGroupMessage & "  Model           " & Model & vbCrLf &
                    WorkGroupMessage & "  PCSystemType    " & PCSystemTypeText & vbCrLf &
                    WorkGroupMessage & "------------------------------------------------------"
            Next
        Catch e As Management.ManagementException
            ' Emptying first makes every WorkGroupMessage reference in the next expression add
            ' nothing, so the report holds only the error block. DialogMessage keeps whatever
            ' earlier instances appended.
            WorkGroupMessage = ""
            WorkGroupMessage &=
                "---------------------------------------" & vbCrLf &
                WorkGroupMessage & "Win32_ComputerSystem instance" & vbCrLf &
                WorkGroupMessage & "---------------------------------------" & vbCrLf &
                WorkGroupMessage & "An error occurred while " & vbCrLf &
                WorkGroupMessage & " querying for WMI data: " & vbCrLf &
                WorkGroupMessage & e.Message & vbCrLf &
                WorkGroupMessage & "---------------------------------------"
        End Try
    End Sub

End Module

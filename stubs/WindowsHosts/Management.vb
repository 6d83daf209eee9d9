' Stand-in for System.Management (WMI) as the licence check calls it (カルテ.vb,
' Module1.LicenceAclAndLogin, setDM chkLicence; M_Functions.GetSerialNumber): the class Win32_LogicalDisk, one instance per file system
' mounted here (/proc/mounts). DeviceID is the mount point, DriveType 2 when the block device is
' removable (/sys/class/block/<dev>/removable) and 3 otherwise, VolumeSerialNumber the file system's
' UUID without dashes (as /dev/disk/by-uuid names it; for FAT that is the Windows volume serial), or
' Nothing when it has none. Queries: "select * from Win32_LogicalDisk [where DeviceID="<x>"]".
' The licence check stays in force: no License.dat is made here, so it finds none (edition B).
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ObjectQuery
        Public Property QueryString As String
    End Class

    Public Class PropertyData
        Public Property Value As Object
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        ' A WMI object path such as Win32_LogicalDisk="C:".
        Public Sub New(path As String)
            Dim m As Match = Regex.Match(path, "^\s*(\w+)\s*=\s*""(.*)""\s*$")
            Dim found As ManagementObject = If(m.Success, ManagementObjectSearcher.Instances(m.Groups(1).Value, m.Groups(2).Value).FirstOrDefault, Nothing)
            If found Is Nothing Then Throw New ArgumentException("Not found: " & path)
            Properties = found.Properties
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Public ReadOnly Property Query As New ObjectQuery

        Public Function [Get]() As ManagementObjectCollection
            Dim m As Match = Regex.Match(Query.QueryString, "^\s*select\s+\*\s+from\s+(\w+)(?:\s+where\s+DeviceID\s*=\s*[""'](.*?)[""'])?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("Query not supported here: " & Query.QueryString)
            Dim c As New ManagementObjectCollection
            c.AddRange(Instances(m.Groups(1).Value, If(m.Groups(2).Success, m.Groups(2).Value, Nothing)))
            Return c
        End Function

        Friend Shared Function Instances(wmiClass As String, deviceId As String) As IEnumerable(Of ManagementObject)
            If String.Compare(wmiClass, "Win32_LogicalDisk", True) <> 0 Then Throw New NotSupportedException("Class not available here: " & wmiClass)
            Dim uuids As New Dictionary(Of String, String)
            If Directory.Exists("/dev/disk/by-uuid") Then
                For Each l As String In Directory.GetFiles("/dev/disk/by-uuid")
                    uuids(RealPath(l)) = Path.GetFileName(l).Replace("-", "").ToUpper
                Next
            End If
            Dim list As New List(Of ManagementObject)
            For Each line As String In File.ReadAllLines("/proc/mounts")
                Dim f As String() = line.Split(" "c)
                Dim mountPoint As String = Regex.Replace(f(1), "\\([0-7]{3})", Function(e) ChrW(Convert.ToInt32(e.Groups(1).Value, 8)))
                If (deviceId IsNot Nothing AndAlso mountPoint <> deviceId) OrElse list.Any(Function(x) x.Properties("DeviceID").Value = mountPoint) Then Continue For
                Dim dev As String = If(f(0).StartsWith("/dev/"), RealPath(f(0)), "")
                Dim o As New ManagementObject
                o.Properties("DeviceID") = New PropertyData With {.Value = mountPoint}
                o.Properties("DriveType") = New PropertyData With {.Value = If(Removable(dev), 2UI, 3UI)}
                o.Properties("VolumeSerialNumber") = New PropertyData With {.Value = If(uuids.ContainsKey(dev), uuids(dev), Nothing)}
                list.Add(o)
            Next
            Return list
        End Function

        ' A partition is removable when its disk is: /sys/class/block/<dev> or its parent holds removable = 1.
        Private Shared Function Removable(dev As String) As Boolean
            If dev = "" Then Return False
            Dim sys As String = RealPath("/sys/class/block/" & Path.GetFileName(dev))
            For Each d As String In {sys, Path.GetDirectoryName(sys)}
                If File.Exists(d & "/removable") AndAlso File.ReadAllText(d & "/removable").Trim = "1" Then Return True
            Next
            Return False
        End Function

        Private Declare Function c_realpath Lib "libc" Alias "realpath" (path As String, resolved As Byte()) As IntPtr

        Private Shared Function RealPath(p As String) As String
            Dim buf(4095) As Byte
            If c_realpath(p, buf) = IntPtr.Zero Then Return p
            Return Text.Encoding.UTF8.GetString(buf, 0, Array.IndexOf(buf, CByte(0)))
        End Function
    End Class

End Namespace

' Stand-in for the framework's System.Management (WMI), which Mono has only as a shell that throws
' NotImplementedException. It answers the one query CalsaNo makes, Win32_OperatingSystem, with this
' machine's install time, taken from when its machine id was written.

Public Class ManagementObjectSearcher
    Private ReadOnly queryString As String

    Public Sub New(ByVal queryString As String)
        Me.queryString = queryString
    End Sub

    ''' <summary>
    ''' One object for Win32_OperatingSystem, none for any other class.
    ''' </summary>
    Public Function [Get]() As ManagementObject()
        If Not queryString.Trim().EndsWith("from Win32_OperatingSystem", StringComparison.OrdinalIgnoreCase) Then
            Return New ManagementObject() {}
        End If
        Dim os As New ManagementObject()
        Dim installed As New DateTimeOffset(IO.File.GetLastWriteTime("/etc/machine-id"))
        os.Properties("InstallDate") = installed.ToString("yyyyMMddHHmmss.ffffff") & _
            If(installed.Offset < TimeSpan.Zero, "-", "+") & CInt(Math.Abs(installed.Offset.TotalMinutes)).ToString("000")
        Return New ManagementObject() {os}
    End Function
End Class

Public Class ManagementObject
    Friend ReadOnly Properties As New Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return Properties(propertyName)
        End Get
    End Property
End Class

Public NotInheritable Class ManagementDateTimeConverter
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Parses WMI's date form yyyyMMddHHmmss.ffffff followed by the UTC offset in minutes
    ''' (+060), and gives the local time.
    ''' </summary>
    Public Shared Function ToDateTime(ByVal dmtfDate As String) As DateTime
        Dim stamp As DateTime = DateTime.ParseExact(dmtfDate.Substring(0, 21), "yyyyMMddHHmmss.ffffff", Globalization.CultureInfo.InvariantCulture)
        Dim offset As TimeSpan = TimeSpan.FromMinutes(Integer.Parse(dmtfDate.Substring(21), Globalization.CultureInfo.InvariantCulture))
        Return New DateTimeOffset(stamp, offset).LocalDateTime
    End Function
End Class

' Stand-in for the framework's System.Management, whose Win32_Processor query throws
' NotImplementedException under Mono. Enough for "Select * From Win32_Processor": one object per
' processor that /proc/cpuinfo lists, from its x86 or its Arm lines.
Namespace System.Management

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal ProcessorID As String)
            Properties("ProcessorID") = ProcessorID
        End Sub

        Default Public ReadOnly Property Item(ByVal PropertyName As String) As Object
            Get
                Return Properties(PropertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly Query As String

        Public Sub New(ByVal queryString As String)
            Query = queryString
        End Sub

        ''' <summary>
        ''' Each processor's ID is, in eight hex digits read from /proc/cpuinfo, its CPUID signature
        ''' (stepping, model and family, as an x86 processor reports them in EAX) or, on Arm, its
        ''' main ID register (implementer, variant, architecture, part and revision).
        ''' </summary>
        Public Function [Get]() As ManagementObjectCollection
            If Not Query.Trim().EndsWith("Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException(Query)
            End If
            Dim found As New ManagementObjectCollection
            Dim fields As New Dictionary(Of String, Integer)
            For Each line As String In IO.File.ReadAllLines("/proc/cpuinfo").Concat({""})
                Dim pair() As String = line.Split(New Char() {":"c}, 2)
                If pair.Length = 2 Then
                    Dim value As String = pair(1).Trim()
                    Dim number As Integer
                    If value.StartsWith("0x") AndAlso Integer.TryParse(value.Substring(2), Globalization.NumberStyles.HexNumber, Nothing, number) _
                        OrElse Integer.TryParse(value, number) Then fields(pair(0).Trim()) = number
                ElseIf line.Trim() = "" AndAlso fields.ContainsKey("processor") Then
                    found.Add(New ManagementObject(Signature(fields).ToString("X8")))
                    fields.Clear()
                End If
            Next
            Return found
        End Function

        Private Shared Function Signature(ByVal fields As Dictionary(Of String, Integer)) As Integer
            Dim implementer, cpuVariant, architecture, part, revision As Integer
            If fields.TryGetValue("CPU implementer", implementer) Then
                fields.TryGetValue("CPU variant", cpuVariant)
                fields.TryGetValue("CPU architecture", architecture)
                fields.TryGetValue("CPU part", part)
                fields.TryGetValue("CPU revision", revision)
                Return (implementer << 24) Or (cpuVariant << 20) Or (architecture << 16) Or (part << 4) Or revision
            End If
            Dim family, model, stepping As Integer
            fields.TryGetValue("cpu family", family)
            fields.TryGetValue("model", model)
            fields.TryGetValue("stepping", stepping)
            Dim baseFamily As Integer = Math.Min(family, 15)
            Return stepping Or ((model And 15) << 4) Or (baseFamily << 8) Or ((model >> 4) << 16) Or ((family - baseFamily) << 20)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

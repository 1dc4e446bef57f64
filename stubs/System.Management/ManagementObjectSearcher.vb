' Stand-in for WMI (System.Management), which only Windows has. It holds just the members that
' brideRio calls and answers one query, Win32_ComputerSystemProduct, whose "UUID" is this machine's
' ID from /etc/machine-id written as an upper-case GUID, as WMI writes UUIDs.

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly queryString As String

        Public Sub New(queryString As String)
            Me.queryString = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim objects As New List(Of ManagementObject)()
            Dim className As String = queryString.Substring(queryString.ToUpperInvariant().LastIndexOf(" FROM ") + 6).Trim()
            If className.Equals("Win32_ComputerSystemProduct", StringComparison.OrdinalIgnoreCase) AndAlso File.Exists("/etc/machine-id") Then
                Dim product As New ManagementObject()
                product.Properties("UUID") = New Guid(File.ReadAllText("/etc/machine-id").Trim()).ToString().ToUpperInvariant()
                objects.Add(product)
            End If
            Return New ManagementObjectCollection(objects)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly objects As List(Of ManagementObject)

        Friend Sub New(objects As List(Of ManagementObject))
            Me.objects = objects
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return objects.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace

' Stand-in for WMI (System.Management): Mono's own assembly throws NotImplementedException.
' Mono loads this one in its place from a MONO_PATH folder. It holds only the members that the
' licence screens' GetMotherboardSerialNumber functions call, and answers Win32_BaseBoard with
' one board whose SerialNumber is read from /sys/class/dmi/id/board_serial where that can be
' read, else from this machine's /etc/machine-id.
Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New List(Of ManagementBaseObject)
            ' Only whether the query text names Win32_BaseBoard, in any letter case, is checked.
            ' Any other query gives an empty collection here, where WMI would run it.
            If query.IndexOf("Win32_BaseBoard", StringComparison.OrdinalIgnoreCase) >= 0 Then
                found.Add(New ManagementObject(New Dictionary(Of String, Object) From {{"SerialNumber", BoardSerial()}}))
            End If
            Return New ManagementObjectCollection(found)
        End Function

        Private Shared Function BoardSerial() As String
            Try
                Dim serial As String = IO.File.ReadAllText("/sys/class/dmi/id/board_serial").Trim()
                If serial <> "" Then Return serial
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            End Try
            Return IO.File.ReadAllText("/etc/machine-id").Trim()
        End Function
    End Class

    Public Class ManagementObjectCollection
        Private ReadOnly items As List(Of ManagementBaseObject)

        Friend Sub New(items As List(Of ManagementBaseObject))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(items)
        End Function

        Public Class ManagementObjectEnumerator
            Implements IDisposable

            Private ReadOnly items As List(Of ManagementBaseObject)
            Private position As Integer = -1

            Friend Sub New(items As List(Of ManagementBaseObject))
                Me.items = items
            End Sub

            Public ReadOnly Property Current As ManagementBaseObject
                Get
                    Return items(position)
                End Get
            End Property

            Public Function MoveNext() As Boolean
                position += 1
                Return position < items.Count
            End Function

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

    Public Class ManagementBaseObject
        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                ' An unknown property name throws KeyNotFoundException from the dictionary here,
                ' where System.Management throws ManagementException.
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(properties As Dictionary(Of String, Object))
            MyBase.New(properties)
        End Sub
    End Class
End Namespace

' Opens a NexusDB connection to one database folder, with the server address shared by all
' instances. Dispose closes the connection and then releases it.
Imports NexusDB.ADOProvider
Imports Microsoft.Win32
Namespace Pritetro


    Public Class PritetroDb
        Implements IDisposable
        Private fConnection As NxConnection
        ''' <summary>
        ''' An empty value means the address is not resolved yet. The getter fills it in on first
        ''' use, and the setter can replace it.
        ''' </summary>
        Private Shared _ServerAddress As String = ""
        Public Shared Property ServerAddress As String
            Get
                ' The registry is read only while the cached value is empty, so setting "" makes
                ' the next read look it up again.
                If _ServerAddress = "" Then
                    Using regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\ExpandBMS")
                        If regKey IsNot Nothing Then
                            Dim obj As Object = regKey.GetValue("PRITETRONexusDBServerAddress", "", RegistryValueOptions.None)
                            ' Only a non-empty string value is used, and any other value type is
                            ' ignored.
                            If TypeOf obj Is String AndAlso CStr(obj) <> "" Then _ServerAddress = CStr(obj)
                        End If
                    End Using
                    ' If the key or value is missing, the address falls back to the local loopback
                    ' address.
                    If _ServerAddress = "" Then _ServerAddress = "127.0.0.1"
                End If
                Return _ServerAddress
            End Get
            Set(value As String)
                _ServerAddress = value
            End Set
        End Property
        Sub New(PRITETROFolderLocation As String)
            ' The port is fixed. The connection opens right away, so a server that cannot be
            ' reached makes this constructor throw, after the connection is disposed.
            fConnection = New NxConnection("Native=True;Server=nexusdb@" & ServerAddress & ";Port=16000;Database=" & PRITETROFolderLocation & ";UserName=;PassWord=;")
            Try
                fConnection.Open()
            Catch
                fConnection.Dispose()
                Throw
            End Try
        End Sub
        Public ReadOnly Property Connection As NxConnection
            Get
                Return fConnection
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                ' Only a connection that is not already closed is closed here. Any error from
                ' Close is ignored so that Dispose below still runs.
                If Connection.State <> ConnectionState.Closed Then
                    Connection.Close()
                End If

            Catch ex As Exception

            End Try
            Connection.Dispose()
        End Sub
    End Class


End Namespace

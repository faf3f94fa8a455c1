' Shared helpers that split a seconds count into zero-padded hour, minute and second strings, read
' a processor ID through WMI, and probe a fixed URL for reachability. Each time helper builds its
' own TimeSpan from the seconds and keeps one component.
Imports System.Management
Imports System.Net

Public Class Gestione
    Public Shared Function Ore(ByVal Time As Integer) As String
        Dim t As TimeSpan = New TimeSpan(0, 0, Time)
        ' Only the Hours component is used, so days drop out. For example, 3725 gives "01", while
        ' 90000 (25 h) also gives "01".
        If t.Hours < 10 Then
            Return "0" & t.Hours
        Else
            Return t.Hours
        End If

    End Function
    Public Shared Function Minuti(ByVal Time As Integer) As String
        Dim t As TimeSpan = New TimeSpan(0, 0, Time)
        If t.Minutes < 10 Then
            Return "0" & t.Minutes
        Else
            Return t.Minutes
        End If
    End Function
    Public Shared Function Secondi(ByVal Time As Integer) As String
        Dim t As TimeSpan = New TimeSpan(0, 0, Time)
        If t.Seconds < 10 Then
            Return "0" & t.Seconds
        Else
            Return t.Seconds
        End If
    End Function

    ''' <summary>
    ''' TotalSeconds of a span built from Time seconds is Time again, so this returns its argument
    ''' unchanged.
    ''' </summary>
    Public Shared Function Rosso(ByVal Time As Integer) As Integer
        Dim t As TimeSpan = New TimeSpan(0, 0, Time)
        Return t.TotalSeconds


    End Function

    Public Shared Function GetUUID()
        Dim Uuid As String
        Dim objName As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_Processor")
        Dim Collezione As ManagementObjectCollection = objName.Get()
        Dim valore As ManagementObject = New ManagementObject

        ' Each processor overwrites Uuid, so with several processors the last one wins. An empty
        ' result returns Nothing.
        For Each valore In Collezione

            Uuid = valore("ProcessorID").ToString()

        Next valore

        Return Uuid

    End Function
    ''' <summary>
    ''' The request is synchronous and blocks the caller until a response or a timeout. Any
    ''' exception, including error statuses that WebRequest raises as WebException, yields False.
    ''' </summary>
    Public Shared Function ConnectionOn() As Boolean

        Dim myHttpWebRequest As WebRequest
        Dim myHttpWebResponse As WebResponse
        Dim myWebUri As System.Uri

        myWebUri = New Uri("http://kms.example/kms/")
        myHttpWebRequest = WebRequest.Create(myWebUri)
        Try
            myHttpWebResponse = myHttpWebRequest.GetResponse()
            myHttpWebResponse.Close()
            myHttpWebRequest = Nothing
            Return True
        Catch e As Exception
            If myHttpWebResponse IsNot Nothing Then
                myHttpWebResponse.Close()
            End If
            myHttpWebRequest = Nothing

            Return False
        End Try

    End Function

End Class

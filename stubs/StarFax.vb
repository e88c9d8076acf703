' Stand-in for the StarFax fax program's ActiveX controls AxSFW95Lib.AxSTARFAX (monitor and send)
' and AxSFWDOCLib.AxSfwDoc (document conversion). Plain invisible Controls, no COM.
' Set it: the send folder is the environment variable STARFAX_SEND_FOLDER (unset or empty: none).
' "StarFax running" is the file STARFAX.RUN in that folder: MonExec creates it; a person ends
' StarFax by deleting it. A queued fax is one line of QUEUE.TXT in that folder (UTF-8):
' name, file, fax number, time (yyyy/MM/dd HH:mm:ss), tab-separated. Failures return -1.

Namespace AxSFWDOCLib
    Public Class AxSfwDoc
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The send folder from STARFAX_SEND_FOLDER, "" when unset.</summary>
        Friend Shared Function SendFolder() As String
            Return If(Environment.GetEnvironmentVariable("STARFAX_SEND_FOLDER"), "")
        End Function

        Public Sub GetStarFaxSendFolder(ByRef strFolder As String)
            strFolder = SendFolder()
        End Sub

        ''' <summary>Writes strDest as a copy of the TIFF strSrc; the mode arguments are ignored.</summary>
        Public Function ConvertStarFaxFile(ByVal strSrc As String, ByVal strDest As String, ByVal intItems As Short,
                                           ByVal intMode As Short, ByVal intWdRange As Short, ByVal intExecMode As Short) As Integer
            Try
                File.Copy(strSrc, strDest, True)
                Return 0
            Catch ex As Exception
                Return -1
            End Try
        End Function
    End Class
End Namespace

Namespace AxSFW95Lib
    Public Class AxSTARFAX
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Shared Function FolderFile(ByVal strName As String) As String
            Dim strFolder As String = AxSFWDOCLib.AxSfwDoc.SendFolder()
            If strFolder = "" Then Return ""
            Return Path.Combine(strFolder, strName)
        End Function

        ''' <summary>Nonzero while STARFAX.RUN exists in the send folder.</summary>
        Public Function MonStatus() As Integer
            Dim strRun As String = FolderFile("STARFAX.RUN")
            Return If(strRun <> "" AndAlso File.Exists(strRun), 1, 0)
        End Function

        ''' <summary>"Starts" StarFax by creating STARFAX.RUN; the mode is ignored.</summary>
        Public Function MonExec(ByVal intMode As Integer) As Integer
            Try
                File.WriteAllText(FolderFile("STARFAX.RUN"), Now.ToString("yyyy/MM/dd HH:mm:ss") & vbLf)
                Return 0
            Catch ex As Exception
                Return -1
            End Try
        End Function

        ''' <summary>Queues the fax of strFile to strFaxNo as a line of QUEUE.TXT.</summary>
        Public Function FaxSendEx(ByVal strName As String, ByVal strFile As String, ByVal strFaxNo As String,
                                  ByVal strExtra As String) As Integer
            Try
                If Not File.Exists(strFile) Then Return -1
                File.AppendAllText(FolderFile("QUEUE.TXT"), strName & vbTab & strFile & vbTab & strFaxNo & vbTab &
                                   Now.ToString("yyyy/MM/dd HH:mm:ss") & vbLf)
                Return 0
            Catch ex As Exception
                Return -1
            End Try
        End Function
    End Class
End Namespace

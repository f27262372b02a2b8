Imports System.IO
Imports System.Net
Imports System.Windows.Forms

Namespace Zeiterfassung
Module Modul_Dateidownload
    ' es gibt zwei methoden fürs Downloaden siehe : http://www.activevb.de/tipps/vb2005tipps/tipp0358.html

    Public Function DownloadItem(ByVal sURL As String, _
   ByVal strFile As String, _
   ByVal strFolder As String, _
   Optional ByVal progressB As System.Windows.Forms.ProgressBar = Nothing) As Boolean

        Dim objReq As System.Net.HttpWebRequest
        Dim objResp As System.Net.HttpWebResponse = Nothing
        Dim objStm As System.IO.BinaryReader = Nothing
        Dim objOut As System.IO.BinaryWriter = Nothing
        Dim objFSt As System.IO.FileStream = Nothing
        ' The buffer declared with upper bound 1024 has 1025 bytes, but each Read asks for at most
        ' 1024, so the last slot is never filled.
        Dim objBuff(1024) As Byte
        Dim lngAnz As Integer
        Dim bolProg As Boolean = True

        If progressB Is Nothing Then
            bolProg = False
        Else
            progressB.Value = 0
        End If

        Try
            ' The request and response are assigned to the Http types by a runtime conversion, so
            ' a URL whose scheme yields another request type throws here and the function returns
            ' False.
            objReq = (System.Net.WebRequest.Create(sURL))
            objResp = objReq.GetResponse
            ' ContentLength is -1 when the server sends no length, so the progress bar is turned
            ' off rather than given a negative Maximum.
            If objResp.ContentLength < 0 Then bolProg = False
            ' ContentLength is a Long and Maximum an Integer; a length above Integer.MaxValue
            ' overflows, which is caught and gives False.
            If bolProg Then progressB.Maximum = objResp.ContentLength
            ' FileMode.Create truncates an existing file of the same name; folder and file name
            ' are joined with a single backslash.
            objFSt = New System.IO.FileStream(strFolder & "\" & strFile, System.IO.FileMode.Create)
            objStm = New System.IO.BinaryReader(objResp.GetResponseStream)
            objOut = New System.IO.BinaryWriter(objFSt)
            Do
                lngAnz = objStm.Read(objBuff, 0, 1024)
                objOut.Write(objBuff, 0, lngAnz)
                If bolProg Then progressB.Value += lngAnz
            Loop While Not lngAnz = 0
            objOut.Close()
            objStm.Close()
            objFSt.Close()
            Return True
        Catch ex As Exception
            ' Any failure in request, file creation or copying ends in False, and bytes already
            ' written stay in the target file.
            Return False
        Finally
            ' On success the streams are closed a second time here; closing an already closed
            ' reader, writer or stream does nothing, and the response is closed only in this
            ' block.
            If objOut IsNot Nothing Then objOut.Close()
            If objStm IsNot Nothing Then objStm.Close()
            If objFSt IsNot Nothing Then objFSt.Close()
            If objResp IsNot Nothing Then objResp.Close()
        End Try
    End Function

End Module
End Namespace

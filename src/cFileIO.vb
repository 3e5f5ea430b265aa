' Provides two file helpers that report failure with an empty string instead of an exception:
' WriteBinary returns the file name it wrote, and ReadText returns the whole file as text.
Option Strict On
Imports System.IO


Public Class cFileIO


    Public Function WriteBinary(ByVal outBytes() As Byte, ByVal outFilename As String) As String
        Dim outFile As FileStream = Nothing
        Dim outPut As BinaryWriter
        Try
            ' FileMode.Create replaces an existing file, so old contents never remain after the
            ' new bytes.
            outFile = New IO.FileStream(outFilename, FileMode.Create)
            outPut = New IO.BinaryWriter(outFile)
            outPut.Write(outBytes, 0, outBytes.Length)
            outPut.Close()
            outFile.Close()
        Catch ex As Exception
            If outFile IsNot Nothing Then outFile.Close()
            Return ""
        End Try
       
        Return outFilename
    End Function
    Public Function ReadText(ByVal infilename As String) As String
        Dim srFile As StreamReader
        Dim srOutputStr As String
        Try
            srFile = File.OpenText(infilename)
            srOutputStr = srFile.ReadToEnd()
            srFile.Close()
            srFile.Dispose()
        Catch ex As Exception
            srOutputStr = ""
            
        End Try
        If Not srFile Is Nothing Then srFile.Close()
        Return srOutputStr
    End Function
End Class

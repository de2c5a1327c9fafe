' Keeps two settings in settings.ini beside the executable: keep-on-top as TRUE or FALSE on line
' one and the dictionary path on line two. It also checks for a file under the Windows folder.
' Each setter first reads the other setting through its getter, then deletes and rewrites the
' file, so both lines are written together. Getters fall back to defaults when the file is missing
' or unreadable: words.txt in the startup folder, and keep-on-top enabled.
Option Explicit On 

Imports System.IO

Module Module1


    ''' <summary>
    ''' Returns True only when the file exists. In that case a form passed in has its registerCode
    ''' control hidden.
    ''' </summary>
    Public Function ValidateApp(Optional ByVal frm As Form1 = Nothing) As Boolean
        Dim DllPath As String = System.Environment.GetEnvironmentVariable("SystemRoot")

        Dim f As New FileInfo(DllPath + "\gzcrft32.drv")

        If Not f.Exists Then
            Return False
        Else
            If Not frm Is Nothing Then
                frm.registerCode.Visible = False
            End If
        End If

        Return True

    End Function

    Public Function GetDictionaryPath() As String
        Dim f As New FileInfo(Application.StartupPath + "\settings.ini")

        If Not f.Exists Then
            Return Application.StartupPath + "\words.txt"
        Else
            Dim sReader As StreamReader = f.OpenText
            Try
                ' Skips the keep-on-top line. A missing second line gives Nothing, whose Trim
                ' throws and is caught below, returning the default.
                sReader.ReadLine()
                Dim sValue As String = sReader.ReadLine()
                If (sValue.Trim.Length = 0) Then
                    Return Application.StartupPath + "\words.txt"
                Else
                    Return sValue
                End If


            Catch ex As Exception
                Return Application.StartupPath + "\words.txt"
            Finally
                sReader.Close()
            End Try
        End If

    End Function


    Public Sub SetDictionaryPath(ByVal dictPath As String)
        Dim keepOntopPref As String
        ' Read before the file is deleted, so the current preference survives the rewrite.
        keepOntopPref = IIf(GetKeepOnTopPreference(), "TRUE", "FALSE")

        Dim f As New FileInfo(Application.StartupPath + "\settings.ini")
        If (f.Exists) Then
            f.Delete()
        End If

        Dim sWriter As StreamWriter = f.CreateText

        Try
            sWriter.WriteLine(keepOntopPref)
            sWriter.WriteLine(dictPath)

        Catch


        Finally
            sWriter.Close()
        End Try

    End Sub


    Public Sub SetKeepOnTopPreference(ByVal keeponTop As Boolean)
        Dim dictPath As String

        dictPath = GetDictionaryPath()

        Dim f As New FileInfo(Application.StartupPath + "\settings.ini")
        If (f.Exists) Then
            f.Delete()
        End If

        Dim sWriter As StreamWriter = f.CreateText

        Try
            sWriter.WriteLine(IIf(keeponTop, "TRUE", "FALSE"))
            sWriter.WriteLine(dictPath)

        Catch

        Finally
            sWriter.Close()
        End Try

    End Sub


    Public Function GetKeepOnTopPreference() As Boolean

        Dim f As New FileInfo(Application.StartupPath + "\settings.ini")

        If (Not f.Exists) Then
            Return True
        End If

        Dim sReader As StreamReader = f.OpenText

        Try
            Dim keepTop As String = sReader.ReadLine()
            ' Case and surrounding spaces are ignored, so " true " counts; any other text gives
            ' False.
            If keepTop.ToUpper().Trim() = "TRUE" Then
                Return True
            Else
                Return False
            End If

        Catch
            Return True
        Finally
            sReader.Close()
        End Try

    End Function
End Module

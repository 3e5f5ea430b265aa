' User control that shows one template image and its name, loading the image when TemplateFilename
' is set. LoadTemplate shows the local file if it exists. Otherwise it downloads the image from
' RemoteFilename or from a URL built from the template's folder, and caches the result on disk.
' Clicking the picture raises both click events with the stored template and category IDs, so
' those should be set beforehand.
Option Strict Off
Option Explicit On

Imports System.IO
Public Class ctlTemplateItem

    Private m_TemplateFilename As String
    Private m_TemplateId As Long
    Private m_RemoteFilename As String
    Private m_CategoryId As Long

    Property CategoryId() As Long
        Get
            Return m_CategoryId
        End Get
        Set(ByVal value As Long)
            m_CategoryId = value
        End Set
    End Property

    Property RemoteFilename() As String
        Get
            Return m_RemoteFilename
        End Get
        Set(ByVal value As String)
            m_RemoteFilename = value
        End Set
    End Property
    Property TemplateId() As Long
        Get
            Return m_TemplateId
        End Get
        Set(ByVal value As Long)
            m_TemplateId = value
        End Set
    End Property
    Property TemplateFilename() As String
        Get
            Return m_TemplateFilename
        End Get
        Set(ByVal value As String)
            ' RemoteFilename must be set before this property, because LoadTemplate reads it here;
            ' setting it afterwards does not change the loaded image.
            m_TemplateFilename = TemplatesDir & Replace(value, "/", Chr(92))
            LoadTemplate()
        End Set
    End Property

    Private Sub LoadTemplate()
        Dim s As String

        Dim name As String = ""
        ' The display name is the text after the last backslash with .jpg removed, so
        ' ...\Templates\Sale\Red.jpg shows Red.
        name = Mid(m_TemplateFilename, InStrRev(m_TemplateFilename, Chr(92)) + 1)
        name = Replace(name, ".jpg", "")
        lblTemplateName.Text = name

        s = m_TemplateFilename

        Dim dir As String
        ' Takes the path between "Templates\" and the file name. For
        ' ...\Templates\Sale\Blue\Red.jpg, dir becomes Sale\Blue, and the first segment Sale is
        ' created before the full folder.
        dir = Mid(s, InStr(s, "Templates" & Chr(92)) + "Templates".Length + 1)
        dir = Mid(dir, 1, InStrRev(dir, Chr(92)) - 1)

        If InStr(dir, Chr(92)) > 0 Then
            'it's got a subfolder
            Dim subdir As String
            subdir = Mid(dir, 1, InStr(dir, Chr(92)) - 1)

            CheckCreateDir(TemplatesDir & Chr(92) & subdir)
        End If
        CheckCreateDir(TemplatesDir & Chr(92) & dir)


        Dim fn As String = s

        If File.Exists(fn) Then
            picTemplate.Image = Image.FromFile(fn)
        Else
            'add if not exists
            Dim furl As String = RemoteFilename
            If furl = "" Then
                ' Without a remote name, the URL is built from the relative folder and the file
                ' name.
                furl = "http://www.dalrira.example/DalriRaTemplates/" & dir & Chr(47) & Mid(s, InStrRev(s, Chr(92)) + 1)
            End If

            picTemplate.Image = ImageDownload(furl)
            If picTemplate.Image IsNot Nothing Then
                Try
                    ' Saving to the local path caches the download so the next load reads the
                    ' file. A failed save is ignored, and the image still shows.
                    picTemplate.Image.Save(fn)
                Catch ex As Exception
                End Try
            End If

        End If

    End Sub

    Private Sub ctlTemplateItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub


    Public Event Templateitemclick(ByVal templateid As Long)
    Public Event Templateitemclick2(ByVal templateid As Long, ByVal CategoryId As Long)

    Private Sub picTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTemplate.Click

        RaiseEvent Templateitemclick(m_TemplateId)
        RaiseEvent Templateitemclick2(m_TemplateId, m_CategoryId)

    End Sub

    Private Sub lblTemplateName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTemplateName.Click

    End Sub
End Class

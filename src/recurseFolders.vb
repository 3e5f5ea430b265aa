Option Strict On
Option Explicit On

Module recurseFolders

    ' these are global variables, so be sure that you don't
    ' have variables with the same name in other procedures.
    Private Files() As String
    Private Dirs() As String

    ' note that we define i j globaly so that you don't
    ' overwrite the values each time you recurse through.
    Private i As Integer = 0
    Private j As Integer = 0


    ' --------------------------------------------------------
    ' To Empty all items from the arrays.
    ' --------------------------------------------------------
    Public Sub ClearItems()
        ' Leaves one empty slot rather than Nothing, so the next search appends into a fresh
        ' array.
        ReDim Files(0)
        ReDim Dirs(0)
        i = 0
        j = 0
    End Sub

    Public Function GetDirectories(ByVal strPath As String) As String()

        Dim DirectoryInfo_Renamed As System.IO.DirectoryInfo
        Dim di As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(strPath & "\")
        Dim Directories() As String

        Dim i As Integer = 0
        For Each DirectoryInfo_Renamed In di.GetDirectories
            ' The array is grown one past the last name, so the result ends with an empty slot.
            ' With no subfolders it stays Nothing.
            ReDim Preserve Directories(i + 1)
            Directories(i) = DirectoryInfo_Renamed.Name
            i = i + 1
        Next
        Return Directories

    End Function


    Private Sub loopNodes(ByVal strPath As String, ByVal SrchPattern As String)

        Dim DirectoryInfo_Renamed As System.IO.DirectoryInfo
        Dim FileInfo_Renamed As System.IO.FileInfo

        Dim di As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(strPath & "\")

        ' this adds the sub dirs
        For Each DirectoryInfo_Renamed In di.GetDirectories
            ' Folder names only, added before descending, so each parent comes before its
            ' children.
            ReDim Preserve Dirs(i + 1)
            Dirs(i) = DirectoryInfo_Renamed.Name
            i = i + 1
            ' this is where the recursion takes place
            loopNodes(strPath & "\" & DirectoryInfo_Renamed.Name, SrchPattern)
        Next DirectoryInfo_Renamed

        ' for each file in our current folder
        ' add it to the array
        For Each FileInfo_Renamed In di.GetFiles(SrchPattern)
            ' Full paths. Files of subfolders land before those of the current folder.
            ReDim Preserve Files(j + 1)
            Files(j) = FileInfo_Renamed.FullName
            j = j + 1
        Next FileInfo_Renamed

    End Sub

    ''' <summary>
    ''' Results add to those of earlier calls until ClearItems is run.
    ''' </summary>
    Public Function RecursiveSearch(ByVal strpath As String, ByVal SrchPattern As String) As String()
        ' Start
        loopNodes(strpath, SrchPattern)
        Return Files
    End Function


    ReadOnly Property p_FolderNames() As String()
        Get
            Return Dirs
        End Get
    End Property

End Module

Namespace Global.Melvevan.Libraries.VelviTia.ShellFolder
    ''' <summary>
    ''' The image lists shared by lists and trees: one image for a folder, a drive and a file, in
    ''' small and large sizes. Without the Windows shell, the icons are drawn here.
    ''' </summary>
    Public Class SystemImageListManager
        ''' <summary>
        ''' Each value is the index of its picture in both image lists, because MakeImageList adds
        ''' the folder, drive and file pictures in exactly that order.
        ''' </summary>
        Public Enum eImage As Integer
            Folder = 0
            Drive = 1
            File = 2
        End Enum

        ''' <summary>
        ''' Both lists are built together on the first GetImageList call and then handed to every
        ''' caller. Checking m_ilSmall alone is enough, since the two are always set in the same
        ''' step.
        ''' </summary>
        Private Shared m_ilSmall As ImageList
        Private Shared m_ilLarge As ImageList

        Public Shared Function GetImageList(ByVal bLarge As Boolean) As ImageList
            If IsNothing(m_ilSmall) Then
                m_ilSmall = MakeImageList(16)
                m_ilLarge = MakeImageList(32)
            End If
            If bLarge Then Return m_ilLarge
            Return m_ilSmall
        End Function

        Private Shared Function MakeImageList(ByVal iSize As Integer) As ImageList
            Dim oList As New ImageList
            oList.ColorDepth = ColorDepth.Depth32Bit
            oList.ImageSize = New Size(iSize, iSize)
            ' The order of these three Add calls must match eImage: 0 is the folder (goldenrod,
            ' with a tab), 1 the drive, 2 the file.
            oList.Images.Add(DrawIcon(iSize, Color.Goldenrod, Color.Khaki, True))
            oList.Images.Add(DrawIcon(iSize, Color.DimGray, Color.Silver, False))
            oList.Images.Add(DrawIcon(iSize, Color.SteelBlue, Color.White, False))
            Return oList
        End Function

        Private Shared Function DrawIcon(ByVal iSize As Integer, ByVal colEdge As Color, ByVal colFill As Color, ByVal bTab As Boolean) As Bitmap
            Dim oBmp As New Bitmap(iSize, iSize)
            ' Everything is scaled from an eighth of the size. For 16 pixels, iUnit is 2, the body
            ' is (1, 4, 13, 10) and the tab is (1, 2, 8, 4). The tab overlaps the top two rows of
            ' the body, so the two parts join. For 32 pixels the body is (2, 8, 27, 20) and the
            ' tab is (2, 4, 16, 8).
            Dim iUnit As Integer = iSize \ 8
            Using g As Graphics = Graphics.FromImage(oBmp), oFill As New SolidBrush(colFill), oEdge As New Pen(colEdge)
                Dim rcBody As New Rectangle(iUnit \ 2, iUnit * 2, iSize - iUnit - 1, iSize - iUnit * 3)
                ' The tab is filled before the body and is never outlined, so the body's edge is
                ' drawn over the place where they meet.
                If bTab Then g.FillRectangle(oFill, rcBody.X, iUnit, iSize \ 2, iUnit * 2)
                g.FillRectangle(oFill, rcBody)
                g.DrawRectangle(oEdge, rcBody)
            End Using
            Return oBmp
        End Function

        ''' <summary>
        ''' Gives a tree the shared image list; other controls draw their own icons.
        ''' </summary>
        Public Shared Sub SetGenericImageList(ByVal oControl As Control, ByVal bLarge As Boolean)
            ' Controls other than a TreeView are left unchanged.
            If TypeOf oControl Is TreeView Then CType(oControl, TreeView).ImageList = GetImageList(bLarge)
        End Sub

        ''' <summary>
        ''' Only the property for the requested size is set; the list of the other size stays as it
        ''' was.
        ''' </summary>
        Public Shared Sub SetListViewImageList(ByVal oListView As ListView, ByVal bLarge As Boolean, ByVal bOverlays As Boolean)
            If bLarge Then
                oListView.LargeImageList = GetImageList(True)
            Else
                oListView.SmallImageList = GetImageList(False)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Icon and display name of a file-system path.
    ''' </summary>
    Public Class Info
        ''' <summary>
        ''' The root test comes first, so "C:\" counts as a drive even though it is also an existing
        ''' directory. Any path that is neither a root nor an existing directory, including one that
        ''' does not exist, gets the file icon.
        ''' </summary>
        Public Shared Function GetIconIndex(ByVal sPath As String, ByVal bLarge As Boolean, ByVal bOpen As Boolean, ByVal bLinkOverlay As Boolean) As Integer
            If IO.Path.GetPathRoot(sPath) = sPath Then Return SystemImageListManager.eImage.Drive
            If IO.Directory.Exists(sPath) Then Return SystemImageListManager.eImage.Folder
            Return SystemImageListManager.eImage.File
        End Function

        Public Shared Function GetIcon(ByVal sPath As String, ByVal bLarge As Boolean, ByVal bOpen As Boolean, ByVal bLinkOverlay As Boolean, ByVal bSelected As Boolean) As Icon
            ' The index from GetIconIndex selects the folder, drive or file picture from the list
            ' of the requested size.
            Dim oImage As Bitmap = CType(SystemImageListManager.GetImageList(bLarge).Images(GetIconIndex(sPath, bLarge, bOpen, bLinkOverlay)), Bitmap)
            Return Icon.FromHandle(oImage.GetHicon)
        End Function

        ''' <summary>
        ''' The last part of the path; a drive or root keeps its whole path.
        ''' </summary>
        Public Shared Function GetDisplayName(ByVal sPath As String) As String
            ' Trailing separators are trimmed first so that "C:\Data\" gives "Data". "C:\" trims
            ' to "C:", whose file name is empty, so the full "C:\" is returned instead.
            Dim sName As String = IO.Path.GetFileName(sPath.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar))
            If sName = "" Then Return sPath
            Return sName
        End Function
    End Class
End Namespace

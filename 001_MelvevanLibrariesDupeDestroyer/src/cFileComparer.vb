' Decides whether two files count as duplicates, for use as the key comparer of a Dictionary keyed
' by FileInfo. For every method except Image, each file is reduced to a string key (hashes of its
' name, its name and length, its contents, or name and contents), and two files are equal when
' their keys match. The Dictionary calls GetHashCode first and calls Equals only for files whose
' hashes collide. Nothing is cached, so every call on a contents-based method reads the whole file
' again.
Imports System.IO
Imports EyeOpen.Imaging
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.Files

Public Class cFileComparer
    Implements IEqualityComparer(Of System.IO.FileInfo)

    ''' <summary>
    ''' FileName and FileNameAndSize never open the file. Contents and FileNameAndContents hash its
    ''' bytes. Image builds a ComparableImage from it.
    ''' </summary>
    Public Enum eComparisonMethod
        FileName
        Contents
        Image
        FileNameAndSize
        FileNameAndContents
    End Enum

    ''' <summary>
    ''' The constructor always overwrites this default with the method it is given.
    ''' </summary>
    Private _ComparisonMethod As eComparisonMethod = eComparisonMethod.Contents
    Public Property ComparisonMethod() As eComparisonMethod
        Get
            Return _ComparisonMethod
        End Get
        Set(ByVal value As eComparisonMethod)
            _ComparisonMethod = value
        End Set
    End Property

    Public Sub New(ByVal eCompareMethod As eComparisonMethod)
        MyClass.ComparisonMethod = eCompareMethod

    End Sub

    ''' <summary>
    ''' For Image, files are equal only when the similarity is strictly above 0.95. For example,
    ''' 0.96 counts as a duplicate but exactly 0.95 does not.
    ''' </summary>
    Public Overloads Function Equals(ByVal x As System.IO.FileInfo, ByVal y As System.IO.FileInfo) As Boolean Implements IEqualityComparer(Of System.IO.FileInfo).Equals
        Dim bIsEqual As Boolean
        Dim sLeftUID As String
        Dim sRightUID As String
        Dim dSimiliarity As Double
        Dim MyLeftImage As ComparableImage
        Dim MyRightImage As ComparableImage

        Select Case MyClass.ComparisonMethod
            Case eComparisonMethod.Contents
                sLeftUID = cMD5.MD5OfFile(x.FullName)
                sRightUID = cMD5.MD5OfFile(y.FullName)
                bIsEqual = (sLeftUID = sRightUID)
            Case eComparisonMethod.FileName
                sLeftUID = SHA1(x.Name)
                sRightUID = SHA1(y.Name)
                bIsEqual = (sLeftUID = sRightUID)
            Case eComparisonMethod.FileNameAndContents
                ' The space joins the name hash and the content hash, so two files must match on
                ' both name and contents.
                sLeftUID = SHA1(x.Name) & " " & cMD5.MD5OfFile(x.FullName)
                sRightUID = SHA1(y.Name) & " " & cMD5.MD5OfFile(y.FullName)
                bIsEqual = (sLeftUID = sRightUID)
            Case eComparisonMethod.FileNameAndSize
                ' The length is appended to the name as text before hashing. For example, "a.txt"
                ' of 120 bytes hashes "a.txt120".
                sLeftUID = SHA1(x.Name & x.Length.ToString)
                sRightUID = SHA1(y.Name & y.Length.ToString)
                bIsEqual = (sLeftUID = sRightUID)
            Case eComparisonMethod.Image
                MyLeftImage = New ComparableImage(x)
                MyRightImage = New ComparableImage(y)
                dSimiliarity = MyLeftImage.CalculateSimilarity(MyRightImage)
                bIsEqual = (dSimiliarity > 0.95)
        End Select

        Return bIsEqual
    End Function

    ''' <summary>
    ''' For the string-key methods, this builds the same key as Equals, so files that Equals calls
    ''' equal get the same hash. Names are hashed as exact UTF-8 bytes, so "A.txt" and "a.txt" give
    ''' different keys.
    ''' </summary>
    Public Overloads Function GetHashCode(ByVal obj As System.IO.FileInfo) As Integer Implements IEqualityComparer(Of System.IO.FileInfo).GetHashCode
        Dim sUID As String
        Dim MyImage As ComparableImage

        Select Case MyClass.ComparisonMethod
            Case eComparisonMethod.Contents
                sUID = cMD5.MD5OfFile(obj.FullName)
                Return sUID.GetHashCode
            Case eComparisonMethod.FileName
                sUID = SHA1(obj.Name)
                Return sUID.GetHashCode
            Case eComparisonMethod.FileNameAndContents
                sUID = SHA1(obj.Name) & " " & cMD5.MD5OfFile(obj.FullName)
                Return sUID.GetHashCode
            Case eComparisonMethod.FileNameAndSize
                sUID = SHA1(obj.Name & obj.Length.ToString)
                Return sUID.GetHashCode
            Case eComparisonMethod.Image
                MyImage = New ComparableImage(obj)
                MyImage.Projections.GetHashCode()
        End Select
    End Function

    ''' <summary>
    ''' Returns the SHA1 of the UTF-8 bytes of the text as uppercase hex digits, two a byte; it is
    ''' only used as a comparison key.
    ''' </summary>
    Private Function SHA1(ByVal sText As String) As String
        Dim bytHash() As Byte
        Dim oSHA1 As New System.Security.Cryptography.SHA1CryptoServiceProvider()
        Dim oUTF8 As New System.Text.UTF8Encoding()
        Dim oSB As New System.Text.StringBuilder()

        Try
            oSHA1.ComputeHash(oUTF8.GetBytes(sText))
            bytHash = oSHA1.Hash

            For Each bytHex As Byte In bytHash
                oSB.Append(String.Format("{0:X2}", bytHex))

            Next

        Catch ex As Exception
            ' If hashing throws, the error goes to the shared handler and whatever hex digits were
            ' appended up to that point are returned.
            ErrorHandling.GenericDebug.HandleError(ex)

        End Try
        Return oSB.ToString()
    End Function
End Class

' Builds file paths under a Layouts folder beside the running assembly, grouped by Kind and then
' by orientation or subdirectory, and creates each folder as needed. The first overload also
' writes the given bytes to the file on first use, while the second only returns the path.
Imports System.IO
Imports System.Reflection

Public Class ResourcesHelper

#Region "Declarations"

    Public Enum Kind
        Views
        Forms
        [Report]
        Layout
        LocalUserData
    End Enum

    ''' <summary>
    ''' Holds the folder of the executing assembly, computed once when the class is first used;
    ''' every returned path starts here.
    ''' </summary>
    Private Shared Path As String = New FileInfo(Assembly.GetExecutingAssembly.Location).DirectoryName

#End Region

    ''' <summary>
    ''' Orientation 0 selects a Landscape folder and 1 selects Portrait; any other value leaves
    ''' Direction as Nothing. Example: 1, Forms, "Main" gives Path\Layouts\Forms\Portrait\Main.XML.
    ''' </summary>
    Public Shared Function GetXmlDbFileFromResource(ByVal Orientation As Short, ByVal Kind As [Kind], ByVal Name As String, ByVal Data() As Byte) As String
        Dim dir As DirectoryInfo
        Dim xml As String
        Dim Direction As String = Nothing

        Select Case Orientation
            Case 0
                Direction = "Landscape"
            Case 1
                Direction = "Portrait"
        End Select

        ' Kind is formatted by its enum member name, so the folder names follow the enum.
        dir = New DirectoryInfo(String.Format("{0}\Layouts\{1}\{2}", Path, Kind, Direction))
        If Not dir.Exists Then dir.Create()

        xml = String.Format("{0}\{1}.XML", dir, Name)

        ' Data is written only when the file is missing, so an existing file is never overwritten.
        If Not New FileInfo(xml).Exists Then
            Using st As FileStream = New FileStream(xml, FileMode.OpenOrCreate)
                Using fs As New BinaryWriter(st)
                    fs.Write(Data, 0, Data.Length)
                End Using
            End Using
        End If

        Return xml
    End Function

    Public Shared Function GetXmlDbFileFromResource(ByVal Kind As [Kind], ByVal Name As String, Optional ByVal SubDirectory As String = Nothing) As String
        Dim dir As DirectoryInfo
        Dim cdir As String
        Dim xml As String
        Dim spc As String = Nothing

        ' Nothing selects the Kind folder itself, and any other value nests one more level.
        If Equals(SubDirectory, Nothing) Then
            cdir = String.Format("{0}\Layouts\{1}", Path, Kind)
        Else
            cdir = String.Format("{0}\Layouts\{1}\{2}", Path, Kind, SubDirectory)
        End If

        dir = New DirectoryInfo(cdir)
        If Not dir.Exists Then dir.Create()

        ' Only the path is built here; no file is created. Report gets ".repx"; Views, Forms and
        ' Layout get ".xml".
        Select Case Kind
            Case [Kind].Views, [Kind].Forms, [Kind].Layout
                spc = "xml"
            Case [Kind].Report
                spc = "repx"
        End Select

        xml = String.Format("{0}\{1}.{2}", dir, Name, spc)

        Return xml
    End Function

End Class

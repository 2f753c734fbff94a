' Provides two repository items, a plain combo box and an image combo box, that fill their item
' lists once in the constructor from an XPO member's type and its oColumnRole attribute. Enum
' members get one item per enum value, with captions from a resource set named after the enum, or
' from dbHelper.EnumTable when the attribute is present. Members with the Classification role list
' every class in dbHelper.XPLiteObjects, captioned from the Tables resources. The image variant
' also attaches pictures through a 32x32 ImageCollection set as LargeImages, stores real values
' (enum values or class full names) in its items, handles fields named EntityType and offers month
' names for the MonthDate role.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Tables
Imports System.Resources
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Public Class oRepositoryItemComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Protected _field As XPMemberInfo
    ''' <summary>
    ''' The member this item was built for, exposed to callers after construction.
    ''' </summary>
    Public ReadOnly Property Field As XPMemberInfo
        Get
            Return _field
        End Get

    End Property
    Public Sub New(ByVal Field As XPMemberInfo, Optional [ReadOnly] As Boolean = False)
        MyBase.New
        _field = Field
        ' Name comes from UIHelper.FieldName and Tag holds the raw member name, so the item can be
        ' matched back to its field.
        Me.Name = UIHelper.FieldName(Field)
        Me.Tag = Field.Name
        ' Looked up by type here. When it is Nothing, the enum branch below falls back to the
        ' member's own enum type.
        Dim oColumnAttr As oColumnRole = Field.FindAttributeInfo(GetType(oColumnRole))
        If Not Object.Equals(oColumnAttr, Nothing) Then
        End If

        If Field.MemberType.IsEnum Then
            ' The resource name follows the enum's name: NortaVan.Core.General.Status becomes
            ' NortaVan.Core.Resources.Status.
            Dim enumName As String = Field.MemberType.ToString.Replace("NortaVan.Core.General.", "")
            Dim rmKEY As String = String.Format("NortaVan.Core.Resources.{0}", enumName)
            Dim rmItem As ResourceManager = Nothing
            ' A failed construction leaves rmItem Nothing. The branch without the attribute checks
            ' for that before reading captions, while EnumTable receives it as is.
            Try

                rmItem = New ResourceManager(rmKEY, UIHelper.Resources)
            Catch ex As Exception

            End Try
            If Not Object.Equals(oColumnAttr, Nothing) Then
                ' The table is built from the attribute's Type, not the member type, and rows are
                ' found by enum value. Only the DES caption is stored, so the combo's value is
                ' that text.
                Dim dt As DataTable = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(oColumnAttr.Type, rmItem, True, False, oColumnAttr.ResourcePrefix)
                For Each enumItem In [Enum].GetValues(oColumnAttr.Type)
                    ' Each item sits in its own Try, so one failing lookup drops only that item.
                    Try
                        Dim dr As DataRow = dt.Rows.Find(enumItem)
                        If Not Object.Equals(dr, Nothing) Then
                            Dim cbitem As New DevExpress.XtraEditors.Controls.ComboBoxItem(dr.Item("DES"))
                            Me.Items.Add(cbitem)
                        End If

                    Catch ex As Exception

                    End Try

                Next
            Else
                For Each enumItem In [Enum].GetValues(Field.MemberType)
                    Try
                        Dim itmText As String = Nothing
                        ' Without a resource manager, the item is added with Nothing as its text.
                        If Not Object.Equals(rmItem, Nothing) Then
                            itmText = UIHelper.GetResourceText(rmItem, enumItem.ToString, -1)
                        End If

                        Dim cbitem As New DevExpress.XtraEditors.Controls.ComboBoxItem(itmText)
                        Me.Items.Add(cbitem)

                    Catch ex As Exception

                    End Try

                Next
            End If
        Else


            ' Non-enum members are filled only when they carry oColumnRole, and only the
            ' Classification role adds items, so other roles leave the list empty.
            If Not Object.Equals(DirectCast(Field, XPTypeInfo).FindAttributeInfo("oColumnRole"), Nothing) Then
                Dim attr As Attribute = CType(Field, XPTypeInfo).GetAttributeInfo("oColumnRole")
                Dim rm As ResourceManager = Nothing
                Select Case (CType(attr, oColumnRole).Value)


                    Case FieldRole.Classification

                        Dim classification As String = CType(attr, oColumnRole).Owner

                        ' Class captions come from NortaVan.Core.Resources.Tables, keyed by table
                        ' name.
                        Dim rmKey1 As String = String.Format("NortaVan.Core.Resources.{0}", "Tables")

                        Try
                            rm = New ResourceManager(rmKey1, UIHelper.Resources)
                        Catch ex As Exception

                        End Try
                        For Each oClass In dbHelper.XPLiteObjects
                            Try
                                Dim classText As String

                                Dim classImage As System.Drawing.Image = Nothing
                                Dim classImageIndex As Integer = -1
                                Dim oXPClass As XPClassInfo = dbHelper.ClassInfos(oClass.Key)
                                Dim tableName As String = Nothing
                                ' A class without a table name is looked up with an empty key.
                                If Not Object.Equals(oXPClass.TableName, Nothing) Then
                                    tableName = oXPClass.TableName
                                Else
                                    tableName = ""
                                End If
                                If Not rm Is Nothing Then
                                    classText = UIHelper.GetResourceText(rm, tableName, 1)
                                End If

                                ' Plain combo items hold only the caption, unlike the image
                                ' variant, which stores the class full name as the value.
                                Dim combobox As New ComboBoxItem(classText)
                                Me.Items.Add(combobox)

                            Catch ex As Exception

                            End Try
                        Next

                End Select
            End If


        End If

    End Sub


End Class

''' <summary>
''' Image combo counterpart, whose items carry a value and an index into LargeImages as well as a
''' caption.
''' </summary>
Public Class oRepositoryItemImageComboBoxEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Protected _field As XPMemberInfo
    Public ReadOnly Property Field As XPMemberInfo
        Get
            Return _field
        End Get

    End Property
    Public Sub New(ByVal Field As XPMemberInfo, Optional [ReadOnly] As Boolean = False)
        MyBase.New
        _field = Field
        Me.Name = UIHelper.FieldName(Field)
        Me.Tag = Field.Name

        Dim oColumnAttr As oColumnRole = Field.FindAttributeInfo(GetType(oColumnRole))
        If Not Object.Equals(oColumnAttr, Nothing) Then

        End If


        ' Fields named EntityType list every persistent class. Captions come from the Tables
        ' resources and pictures from NortaVan.Core.Resources.TableImagesSmall.
        If Field.Name = "EntityType" Then

            Dim rmItem As ResourceManager = Nothing
            Dim rmImgs As ResourceManager = Nothing
            ' Created at 32x32 and assigned before filling, so item image indexes refer to this
            ' collection, with -1 marking an item without a picture.
            Dim oImages As New ImageCollection With {.ImageSize = New System.Drawing.Size(32, 32)}
            Me.LargeImages = oImages

            Dim rmKey As String = String.Format("NortaVan.Core.Resources.{0}", "Tables")
            ' Evaluates to NortaVan.Core.Resources.TableImagesSmall.
            Dim rmKeyImg As String = String.Format("NortaVan.Core.Resources.{0}Images{1}", "Table", "Small")

            Try
                rmItem = New ResourceManager(rmKey, UIHelper.Resources)
                rmImgs = New ResourceManager(rmKeyImg, UIHelper.Resources)
            Catch ex As Exception

            End Try

            For Each oClass In dbHelper.XPLiteObjects
                Try
                    Dim classText As String

                    Dim classImage As System.Drawing.Image = Nothing
                    Dim classImageIndex As Integer = -1
                    Dim oXPClass As XPClassInfo = dbHelper.ClassInfos(oClass.Key)
                    Dim tableName As String = Nothing
                    ' Classes missing from dbHelper.ClassInfos are skipped. The item's value is
                    ' the class full name, and its image is stored under the class key.
                    If Not Object.Equals(oXPClass, Nothing) Then
                        If Not Object.Equals(oXPClass.TableName, Nothing) Then
                            tableName = oXPClass.TableName
                        Else
                            tableName = ""
                        End If
                        If Not rmItem Is Nothing Then
                            classText = UIHelper.GetResourceText(rmItem, tableName, 1)
                        End If
                        If Not rmImgs Is Nothing Then
                            classImage = UIHelper.GetResourceImage(rmImgs, tableName)
                        End If
                        If Not classImage Is Nothing Then
                            ' Images.Add returns the new image's position, e.g. 0 for the first
                            ' class that has a picture and 1 for the next.
                            classImageIndex = oImages.Images.Add(classImage, oClass.Key)
                        End If

                        Dim combobox As New ImageComboBoxItem(classText, oXPClass.FullName, classImageIndex)
                        Me.Items.Add(combobox)
                    End If


                Catch ex As Exception

                End Try
            Next
        End If

        If Field.MemberType.IsEnum Then

            Dim enumName As String = Field.MemberType.ToString.Replace("NortaVan.Core.General.", "")
            Dim rmKEY As String = String.Format("NortaVan.Core.Resources.{0}", enumName)
            ' Images come from a parallel resource set: NortaVan.Core.Resources.Status gives
            ' NortaVan.Core.Resources.StatusImages.
            Dim rmKEYImg As String = String.Format("{0}Images", rmKEY)
            Dim rmItem As ResourceManager = Nothing
            Dim rmImgs As ResourceManager = Nothing
            Try
                rmItem = New ResourceManager(rmKEY, UIHelper.Resources)
                rmImgs = New ResourceManager(rmKEYImg, UIHelper.Resources)

            Catch ex As Exception

            End Try
            Dim oImages As New ImageCollection With {.ImageSize = New System.Drawing.Size(32, 32)}
            Me.LargeImages = oImages

            ' With the attribute present, rows come from EnumTable over the attribute's Type and
            ' the resource manager for the member's enum.
            If Not Object.Equals(oColumnAttr, Nothing) Then
                Dim dt As DataTable = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(oColumnAttr.Type, rmItem, True, False, oColumnAttr.ResourcePrefix)
                For Each enumItem In [Enum].GetValues(oColumnAttr.Type)
                    Try
                        Dim dr As DataRow = dt.Rows.Find(enumItem)
                        If Not Object.Equals(dr, Nothing) Then
                            ' The OID column is parsed back into a value of the attribute's enum
                            ' type, so the edit value is an enum rather than a number. These items
                            ' carry no image.
                            Dim itmID = [Enum].Parse(oColumnAttr.Type, CStr(dr.Item("OID")))
                            Dim cbitem As New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(dr.Item("DES")), itmID, -1)
                            Me.Items.Add(cbitem)
                        End If

                    Catch ex As Exception

                    End Try

                Next
            Else
                ' Without the attribute, captions and images come from the resource sets named
                ' after the member's enum type, each keyed by the enum member's name, and the item
                ' value is the enum value itself.
                For Each enumItem In [Enum].GetValues(Field.MemberType)
                    Try
                        Dim itmText As String = Nothing
                        Dim itmImg As System.Drawing.Image = Nothing
                        Dim itmImgIndex As Integer = -1

                        If Not Object.Equals(rmItem, Nothing) Then
                            itmText = UIHelper.GetResourceText(rmItem, enumItem.ToString, -1)
                        End If
                        If Not Object.Equals(rmImgs, Nothing) Then
                            itmImg = UIHelper.GetResourceImage(rmImgs, enumItem.ToString)
                        End If
                        If Not Object.Equals(itmImg, Nothing) Then
                            ' Images are stored in the collection under the enum member's name.
                            itmImgIndex = oImages.Images.Add(itmImg, enumItem.ToString)
                        End If
                        Dim cbitem As New DevExpress.XtraEditors.Controls.ImageComboBoxItem(itmText, enumItem, itmImgIndex)
                        Me.Items.Add(cbitem)

                    Catch ex As Exception

                    End Try

                Next
            End If


        Else


            ' Non-enum members are handled only when they carry oColumnRole, and roles other than
            ' Classification and MonthDate add nothing.
            If Not Object.Equals(DirectCast(Field, XPTypeInfo).FindAttributeInfo("oColumnRole"), Nothing) Then
                Dim attr As Attribute = CType(Field, XPTypeInfo).GetAttributeInfo("oColumnRole")
                Dim rm As ResourceManager = Nothing

                Dim rmI As ResourceManager = Nothing
                Dim oImages As New ImageCollection With {.ImageSize = New System.Drawing.Size(32, 32)}
                Me.LargeImages = oImages
                Select Case (CType(attr, oColumnRole).Value)
                    ' Same class listing as for EntityType fields: full name as value, Tables
                    ' caption and small table image.
                    Case FieldRole.Classification

                        Dim classification As String = CType(attr, oColumnRole).Owner

                        Dim rmKey As String = String.Format("NortaVan.Core.Resources.{0}", "Tables")
                        Dim rmKeyI As String = String.Format("NortaVan.Core.Resources.{0}Images{1}", "Table", "Small")
                        Try
                            rm = New ResourceManager(rmKey, UIHelper.Resources)
                            rmI = New ResourceManager(rmKeyI, UIHelper.Resources)
                        Catch ex As Exception

                        End Try
                        For Each oClass In dbHelper.XPLiteObjects
                            Try
                                Dim classText As String

                                Dim classImage As System.Drawing.Image = Nothing
                                Dim classImageIndex As Integer = -1
                                Dim oXPClass As XPClassInfo = dbHelper.ClassInfos(oClass.Key)
                                Dim tableName As String = Nothing
                                If Not Object.Equals(oXPClass, Nothing) Then
                                    If Not Object.Equals(oXPClass.TableName, Nothing) Then
                                        tableName = oXPClass.TableName
                                    Else
                                        tableName = ""
                                    End If
                                    If Not rm Is Nothing Then
                                        classText = UIHelper.GetResourceText(rm, tableName, 1)
                                    End If
                                    If Not rmI Is Nothing Then
                                        classImage = UIHelper.GetResourceImage(rmI, tableName)
                                    End If
                                    If Not classImage Is Nothing Then
                                        classImageIndex = oImages.Images.Add(classImage, oClass.Key)
                                    End If

                                    Dim combobox As New ImageComboBoxItem(classText, oXPClass.FullName, classImageIndex)
                                    Me.Items.Add(combobox)
                                End If

                            Catch ex As Exception

                            End Try
                        Next

                    Case FieldRole.MonthDate

                        ' Each month name of the current culture becomes an item whose value is
                        ' its position as a Short, from January 0 to December 11. MonthNames has
                        ' 13 entries, so calendars with twelve months also yield a 13th item with
                        ' empty text and value 12. Every item asks for image index 0.
                        For Each oMonth In Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames.Select(Function(m) New With {.OID = CShort(Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames.ToList.IndexOf(m)), .DESC = m}).ToList
                            Dim combobox As New ImageComboBoxItem(oMonth.DESC, oMonth.OID, 0)
                            Me.Items.Add(combobox)

                        Next
                End Select
            End If
        End If

    End Sub


End Class

' An image combo box edits one persistent member, and its constructor fills the item list from one
' of three sources. For an enum member the items are the enum's values, taken either from
' dbHelper.EnumTable when an oColumnRole attribute is found, or from per-value text and image
' resources. For a member marked with an oColumnRole of ObjectClass the items are persistent
' classes, and for Columns they are the persistent property names of a table. Failures to build
' resource managers or single items are caught and skipped, so a missing resource leaves an item
' without text or image, or drops it. Read-only state comes from the parameter, oColumnRole and
' the owning type's oEntryMethod, applied in that order.
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class oImageComboBoxEdit
    Inherits DevExpress.XtraEditors.ImageComboBoxEdit

    ''' <summary>
    ''' Gives callers the member this editor was built for.
    ''' </summary>
    Public ReadOnly Property Field As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _Field
        End Get
    End Property
    Protected _Field As DevExpress.Xpo.Metadata.XPMemberInfo

    Sub New(Field As DevExpress.Xpo.Metadata.XPMemberInfo, Optional behaviorManager As DevExpress.Utils.Behaviors.BehaviorManager = Nothing, Optional [ReadOnly] As Boolean = False)
        _Field = Field

        Dim c As oColumnRole
        ' c is used again further down: when it is set, the enum branch builds items from it, and
        ' the Columns branch reads its Table.
        c = DirectCast(DirectCast(Field, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo("oColumnRole"), oColumnRole)

        Me.Name = UIHelper.FieldName(Field)
        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name

        ' The height is fixed at 38 pixels to fit the 32×32 large images, and the width is left
        ' free.
        Me.MinimumSize = New Drawing.Size(0, 38)
        Me.MaximumSize = New Drawing.Size(0, 38)

        ' In Buffered mode EditValueChanged is raised only once the value has stayed unchanged for
        ' 1000 ms, not on every change.
        Me.Properties.EditValueChangedDelay = 1000
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered

        Me.Properties.TextEditStyle = TextEditStyles.Standard

        ' The parameter sets the starting value, and an oColumnRole attribute overrides it.
        ' TabStop follows, so read-only editors are skipped when tabbing.
        Me.Properties.ReadOnly = [ReadOnly]
        Dim objRO As oColumnRole = DirectCast(DirectCast(Field, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo(GetType(oColumnRole)), oColumnRole)
        If Not Object.Equals(objRO, Nothing) Then
            Me.Properties.ReadOnly = objRO.ReadOnly
            Me.TabStop = Not Me.Properties.ReadOnly
        End If


        If Field.MemberType.IsEnum Then


            Dim TypeResource As String = Nothing
            Dim TypeImages As String = Nothing
            Select Case Field.MemberType.IsEnum
                Case False
                    Dim EntityType = Field.MemberType.ToString.Replace("NortaVan.Core.General.", "")
                    TypeResource = String.Format("NortaVan.Core.Resources.{0}", EntityType)
                    TypeImages = String.Format("{0}Images", TypeResource)
                Case True
                    ' Resource base names come from the enum's type name. For an enum named Status
                    ' these are "…Resources.Status" for text and "…Resources.StatusImages" for
                    ' images.
                    TypeResource = String.Format("NortaVan.Core.Resources.{0}", Field.MemberType.Name)
                    TypeImages = String.Format("{0}Images", TypeResource)
            End Select
            Dim em As System.Resources.ResourceManager = Nothing
            Dim im As System.Resources.ResourceManager = Nothing
            ' If construction fails, the exception is swallowed and the managers stay Nothing, and
            ' each later lookup checks for Nothing first.
            Try
                em = New System.Resources.ResourceManager(TypeResource, UIHelper.Resources)
                im = New System.Resources.ResourceManager(TypeImages, UIHelper.Resources)
            Catch ex As Exception

            End Try


            ' All items store an index into this one shared collection, and -1 means the item has
            ' no image.
            Dim LImages As New DevExpress.Utils.ImageCollection With {.ImageSize = New Drawing.Size(32, 32)}
            Me.Properties.LargeImages = LImages
            If Not Object.Equals(c, Nothing) Then
                ' With an oColumnRole present, descriptions come from the table built for c.Type.
                ' Each enum value is found by key in that table and takes its text from the "DES"
                ' column with no image. Values that have no row are left out of the list.
                Dim OrdTable As DataTable = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(c.Type, em, True, False, c.ResourcePrefix)
                For Each ev In [Enum].GetValues(c.Type)
                    Try
                        Dim Row As DataRow = OrdTable.Rows.Find(ev)
                        If Not Object.Equals(Row, Nothing) Then
                            Dim p As New ImageComboBoxItem(CStr(Row.Item("DES")), ev, -1)
                            Me.Properties.Items.Add(p)
                        End If

                    Catch ex As Exception

                    End Try
                Next
            Else

                ' Without an oColumnRole, each value of the member's own enum type takes its text
                ' and image from the resources, using the value's name as the key.
                For Each ev In [Enum].GetValues(Field.MemberType)
                    Try
                        Dim Description As String = Nothing
                        Dim ResourceImage As Image = Nothing
                        Dim ImageIndex As Integer = -1
                        If Not em Is Nothing Then
                            Description = UIHelper.GetResourceText(em, ev.ToString, -1)
                        End If
                        If Not im Is Nothing Then
                            ResourceImage = UIHelper.GetResourceImage(im, ev.ToString)
                        End If
                        If Not Object.Equals(ResourceImage, Nothing) Then
                            ' The image is added under the value's name, and its position in the
                            ' collection becomes the item's image index.
                            ImageIndex = LImages.Images.Add(ResourceImage, ev.ToString)
                        End If
                        Dim p As New ImageComboBoxItem(Description, ev, ImageIndex)
                        If Not Object.Equals(p.Description, Nothing) AndAlso Not Object.Equals(p.Description, "") Then
                            Me.Properties.Items.Add(p)
                        Else
                            ' If no text was found, the item gets a fixed label followed by the
                            ' numeric value padded to three digits, so value 7 is shown with
                            ' "007".
                            p.Description = String.Format("Εργασία {0:000}", CInt(ev))
                            Me.Properties.Items.Add(p)
                        End If

                    Catch ex As Exception

                    End Try
                Next

            End If

        ElseIf Not Object.Equals(Field.FindAttributeInfo("oColumnRole"), Nothing) Then
            ' For a member that is not an enum, the column role decides whether the list holds
            ' persistent classes or column names.
            Dim ColumnRole As Attribute = Field.GetAttributeInfo("oColumnRole")
            Dim res As System.Resources.ResourceManager = Nothing
            Dim imres As System.Resources.ResourceManager = Nothing
            Dim LImages As New DevExpress.Utils.ImageCollection With {
                 .ImageSize = New System.Drawing.Size(32, 32)}

            Me.Properties.LargeImages = LImages

            Select Case DirectCast(ColumnRole, oColumnRole).Value
                Case FieldRole.ObjectClass

                    ' ObjectClass lists are sorted by display text.
                    DirectCast(Me.Properties, RepositoryItemComboBox).Sorted = True
                    Dim AssosTable As String = DirectCast(ColumnRole, oColumnRole).Owner

                    ' Class items take their text from the "Tables" resources and their image from
                    ' "TableImagesSmall", both looked up by the class's table name.
                    Dim TypeRes As String = String.Format("NortaVan.Core.Resources.{0}", "Tables")
                    Dim TypeImRes As String = String.Format("NortaVan.Core.Resources.{0}Images{1}", "Table", "Small")

                    Try
                        res = New System.Resources.ResourceManager(TypeRes, UIHelper.Resources)
                        imres = New System.Resources.ResourceManager(TypeImRes, UIHelper.Resources)
                    Catch ex As Exception

                    End Try

                    Dim AType As Type = DirectCast(ColumnRole, oColumnRole).Type
                    Select Case Object.Equals(AType, Nothing)
                        Case False
                            ' When the role names a Type, only classes whose BaseType is exactly
                            ' that type are listed. They are found through the OID rows that
                            ' TableNames returns and resolved with dbHelper.ClassInfos.
                            Dim NameList = dbHelper.XPLiteObjects.Where(Function(i) i.Value.BaseType Is DirectCast(ColumnRole, oColumnRole).Type).ToList
                            Dim TableList As DataTable = NortaVan.Data.PersistentObjects.dbHelper.TableNames(NameList)

                            For Each ARow As DataRow In TableList.Rows
                                Try
                                    Dim ClassOID = ARow.Item("OID")
                                    Dim Prompt As String = Nothing
                                    Dim ResourceImage As Image = Nothing
                                    Dim ImageIndex As Integer = -1
                                    Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = dbHelper.ClassInfos(ClassOID)
                                    Dim AssosString As String = Nothing
                                    ' A class with no table name uses the empty string as its
                                    ' resource key.
                                    If Not Object.Equals(ClassInfo.TableName, Nothing) Then
                                        AssosString = ClassInfo.TableName
                                    Else
                                        AssosString = ""
                                    End If

                                    If Not res Is Nothing Then
                                        Prompt = UIHelper.GetResourceText(res, AssosString, 1)
                                    End If
                                    If Not imres Is Nothing Then
                                        ResourceImage = UIHelper.GetResourceImage(imres, AssosString)
                                    End If
                                    If Not ResourceImage Is Nothing Then
                                        ' The image is stored under the class OID, while the
                                        ' item's value is the class's full name.
                                        ImageIndex = LImages.Images.Add(ResourceImage, CStr(ClassOID))
                                    End If
                                    Dim CB As New ImageComboBoxItem(Prompt, ClassInfo.FullName, ImageIndex)
                                    Me.Properties.Items.Add(CB)
                                Catch ex As Exception

                                End Try


                            Next

                        ' When the role has no Type, every entry in XPLiteObjects is offered, and
                        ' an entry whose ClassInfo cannot be found is skipped.
                        Case True
                            For Each ClassPair In dbHelper.XPLiteObjects
                                Try
                                    Dim Prompt As String = Nothing
                                    Dim ResourceImage As Image = Nothing
                                    Dim ImageIndex As Integer = -1
                                    Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = dbHelper.ClassInfos(ClassPair.Key)
                                    Dim AssosString As String = Nothing
                                    If Not Object.Equals(ClassInfo, Nothing) Then
                                        If Not Object.Equals(ClassInfo, Nothing) AndAlso Not Object.Equals(ClassInfo.TableName, Nothing) Then
                                            AssosString = ClassInfo.TableName
                                        Else
                                            AssosString = ""
                                        End If

                                        If Not res Is Nothing Then
                                            Prompt = UIHelper.GetResourceText(res, AssosString, 1)
                                        End If
                                        If Not imres Is Nothing Then
                                            ResourceImage = UIHelper.GetResourceImage(imres, AssosString)
                                        End If
                                        If Not ResourceImage Is Nothing Then
                                            ImageIndex = LImages.Images.Add(ResourceImage, ClassPair.Key)
                                        End If
                                        Dim CB As New ImageComboBoxItem(Prompt, ClassInfo.FullName, ImageIndex)
                                        Me.Properties.Items.Add(CB)
                                    End If
                                Catch ex As Exception

                                End Try
                            Next
                    End Select

                ' Column items are the persistent properties of the class named by c.Table. Each
                ' item's value is the member name, which is also the key for its text in "Columns"
                ' and its image in "ColumnImagesSmall".
                Case FieldRole.Columns
                    Dim AssosTable As String = DirectCast(ColumnRole, oColumnRole).Owner
                    Dim TypeRes As String = String.Format("NortaVan.Core.Resources.{0}", "Columns")
                    Dim TypeImRes As String = String.Format("NortaVan.Core.Resources.{0}Images{1}", "Column", "Small")

                    Try
                        res = New System.Resources.ResourceManager(TypeRes, UIHelper.Resources)
                        imres = New System.Resources.ResourceManager(TypeImRes, UIHelper.Resources)
                    Catch ex As Exception

                    End Try
                    Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = dbHelper.ClassInfos(c.Table)
                    For Each Member As DevExpress.Xpo.Metadata.XPMemberInfo In ClassInfo.PersistentProperties
                        Try
                            Dim Prompt As String = Nothing
                            Dim ResourceImage As Image = Nothing
                            Dim ImageIndex As Integer = -1
                            If Not res Is Nothing Then
                                Prompt = UIHelper.GetResourceText(res, Member.Name, 1)
                            End If
                            If Not imres Is Nothing Then
                                ResourceImage = UIHelper.GetResourceImage(imres, Member.Name)
                            End If
                            If Not ResourceImage Is Nothing Then
                                ImageIndex = LImages.Images.Add(ResourceImage, Member.Name)
                            End If

                            Dim CB As New ImageComboBoxItem(Prompt, Member.Name, ImageIndex)
                            Me.Properties.Items.Add(CB)
                        Catch ex As Exception
                        End Try
                    Next

            End Select

        End If
        ' A Selection entry method on the owning type makes the editor read-only, whatever the
        ' earlier steps set.
        Dim objEM As oEntryMethod = DirectCast(DirectCast(Field.Owner, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo(GetType(oEntryMethod)), oEntryMethod)
        If Not Object.Equals(objEM, Nothing) AndAlso objEM.Value = EntryMethod.Selection Then
            Me.ReadOnly = True
        ElseIf Not Object.Equals(objEM, Nothing) AndAlso objEM.Value = EntryMethod.Calculated Then
        End If

        ' When a behavior manager is given, items without an image get a generated stub glyph
        ' built from their lower-cased text. The glyph is tinted by hue, drawn with no background,
        ' and sized 32×32 to match the large images.
        If Not Object.Equals(behaviorManager, Nothing) Then
            Dim go As New DevExpress.Utils.Drawing.StubGlyphOptions With {
                .ColorMode = DevExpress.Utils.Drawing.GlyphColorMode.Hue,
                .Type = DevExpress.Utils.Drawing.GlyphBackgroundType.NoBackground,
                .AllowStubGlyphs = DevExpress.Utils.DefaultBoolean.True,
                .CaseMode = DevExpress.Utils.Drawing.GlyphTextCaseMode.LowerText
            }
            behaviorManager.SetBehaviors(Me, DevExpress.Utils.Behaviors.Common.StubGlyphBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.StubGlyphBehaviorSourceForImageComboBox), go, New Drawing.Size(32, 32)))
        End If

    End Sub

End Class

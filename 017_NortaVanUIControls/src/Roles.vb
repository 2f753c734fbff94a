''' <summary>
''' What a class marked with ContainerType is: a custom editor page or a custom index page.
''' </summary>
Public Enum ContainerRole
    EditorPage
    IndexPage
End Enum

''' <summary>
''' What a user control marked with UserControlType is: the editor of a class.
''' </summary>
Public Enum UserControlRole
    Editor
End Enum

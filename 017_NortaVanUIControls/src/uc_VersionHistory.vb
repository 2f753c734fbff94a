' Declares the public class uc_VersionHistory; its body here holds no members.
Imports DevExpress

Public Class uc_VersionHistory

End Class

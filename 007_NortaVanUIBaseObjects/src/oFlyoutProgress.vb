' Declares a public class with no members, so it holds no state and has no behavior.
Imports DevExpress.Utils

Public Class oFlyoutProgress

End Class

Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim SpreadsheetCommandGalleryItemGroup193 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1861 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1862 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1863 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup194 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1864 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1865 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1866 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1867 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup195 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1868 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1869 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1870 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1871 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup196 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1872 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1873 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1874 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1875 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup197 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1876 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1877 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1878 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1879 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup198 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1880 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1881 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1882 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1883 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1884 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1885 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup199 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1886 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup200 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1887 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1888 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup201 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1889 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1890 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup202 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1891 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1892 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup203 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1893 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1894 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1895 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ComponentResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Excel))
        Dim SpreadsheetCommandGalleryItemGroup204 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1896 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1897 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1898 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup205 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1899 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1900 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1901 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup206 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1902 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1903 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1904 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup207 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1905 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1906 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1907 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup208 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1908 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1909 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1910 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup209 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1911 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1912 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1913 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup210 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1914 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1915 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1916 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1917 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1918 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup211 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1919 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1920 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()


        SpreadsheetCommandGalleryItemGroup193.CommandName = "InsertChartColumn2DCommandGroup"
        SpreadsheetCommandGalleryItem1861.Caption = "Clustered Column"
        SpreadsheetCommandGalleryItem1861.CommandName = "InsertChartColumnClustered2D"
        SpreadsheetCommandGalleryItem1861.Description = "Compare values across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the order of categories is not important or for displaying item counts such as a hi" &
    "stogram."
        SpreadsheetCommandGalleryItem1861.Hint = "Compare values across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the order of categories is not important or for displaying item counts such as a hi" &
    "stogram."
        SpreadsheetCommandGalleryItem1862.Caption = "Stacked Column"
        SpreadsheetCommandGalleryItem1862.CommandName = "InsertChartColumnStacked2D"
        SpreadsheetCommandGalleryItem1862.Description = "Compare the contribution of each value to a total across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the total across series for one category."
        SpreadsheetCommandGalleryItem1862.Hint = "Compare the contribution of each value to a total across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the total across series for one category."
        SpreadsheetCommandGalleryItem1863.Caption = "100% Stacked Column"
        SpreadsheetCommandGalleryItem1863.CommandName = "InsertChartColumnPercentStacked2D"
        SpreadsheetCommandGalleryItem1863.Description = "Compare the percentage that each value contributes to a total across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use is to emphasize the proportion of each data s" &
    "eries."
        SpreadsheetCommandGalleryItem1863.Hint = "Compare the percentage that each value contributes to a total across categories by using vertical rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use is to emphasize the proportion of each data s" &
    "eries."
        SpreadsheetCommandGalleryItemGroup193.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1861, SpreadsheetCommandGalleryItem1862, SpreadsheetCommandGalleryItem1863})
        SpreadsheetCommandGalleryItemGroup194.CommandName = "InsertChartColumn3DCommandGroup"
        SpreadsheetCommandGalleryItem1864.Caption = "3-D Clustered Column"
        SpreadsheetCommandGalleryItem1864.CommandName = "InsertChartColumnClustered3D"
        SpreadsheetCommandGalleryItem1864.Description = "Compare values across categories and display clustered columns in 3-D format."
        SpreadsheetCommandGalleryItem1864.Hint = "Compare values across categories and display clustered columns in 3-D format."
        SpreadsheetCommandGalleryItem1865.Caption = "Stacked Column in 3-D"
        SpreadsheetCommandGalleryItem1865.CommandName = "InsertChartColumnStacked3D"
        SpreadsheetCommandGalleryItem1865.Description = "Compare the contribution of each value to a total across categories and display stacked columns in 3-D format."
        SpreadsheetCommandGalleryItem1865.Hint = "Compare the contribution of each value to a total across categories and display stacked columns in 3-D format."
        SpreadsheetCommandGalleryItem1866.Caption = "100% Stacked Column in 3-D"
        SpreadsheetCommandGalleryItem1866.CommandName = "InsertChartColumnPercentStacked3D"
        SpreadsheetCommandGalleryItem1866.Description = "Compare the percentage that each value contributes to a total across categories and display 100% stacked columns in 3-D format."
        SpreadsheetCommandGalleryItem1866.Hint = "Compare the percentage that each value contributes to a total across categories and display 100% stacked columns in 3-D format."
        SpreadsheetCommandGalleryItem1867.Caption = "3-D Column"
        SpreadsheetCommandGalleryItem1867.CommandName = "InsertChartColumn3D"
        SpreadsheetCommandGalleryItem1867.Description = "Compare values across categories and across series on three axes." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the categories and series are equally important."
        SpreadsheetCommandGalleryItem1867.Hint = "Compare values across categories and across series on three axes." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the categories and series are equally important."
        SpreadsheetCommandGalleryItemGroup194.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1864, SpreadsheetCommandGalleryItem1865, SpreadsheetCommandGalleryItem1866, SpreadsheetCommandGalleryItem1867})
        SpreadsheetCommandGalleryItemGroup195.CommandName = "InsertChartCylinderCommandGroup"
        SpreadsheetCommandGalleryItem1868.Caption = "Clustered Cylinder"
        SpreadsheetCommandGalleryItem1868.CommandName = "InsertChartCylinderClustered"
        SpreadsheetCommandGalleryItem1868.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1868.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1869.Caption = "Stacked Cylinder"
        SpreadsheetCommandGalleryItem1869.CommandName = "InsertChartCylinderStacked"
        SpreadsheetCommandGalleryItem1869.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1869.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1870.Caption = "100% Stacked Cylinder"
        SpreadsheetCommandGalleryItem1870.CommandName = "InsertChartCylinderPercentStacked"
        SpreadsheetCommandGalleryItem1870.Description = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1870.Hint = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1871.Caption = "3-D Cylinder"
        SpreadsheetCommandGalleryItem1871.CommandName = "InsertChartCylinder"
        SpreadsheetCommandGalleryItem1871.Description = "Compare values across categories and across series and display a cylinder chart on three axes."
        SpreadsheetCommandGalleryItem1871.Hint = "Compare values across categories and across series and display a cylinder chart on three axes."
        SpreadsheetCommandGalleryItemGroup195.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1868, SpreadsheetCommandGalleryItem1869, SpreadsheetCommandGalleryItem1870, SpreadsheetCommandGalleryItem1871})
        SpreadsheetCommandGalleryItemGroup196.CommandName = "InsertChartConeCommandGroup"
        SpreadsheetCommandGalleryItem1872.Caption = "Clustered Cone"
        SpreadsheetCommandGalleryItem1872.CommandName = "InsertChartConeClustered"
        SpreadsheetCommandGalleryItem1872.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1872.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1873.Caption = "Stacked Cone"
        SpreadsheetCommandGalleryItem1873.CommandName = "InsertChartConeStacked"
        SpreadsheetCommandGalleryItem1873.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1873.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1874.Caption = "100% Stacked Cone"
        SpreadsheetCommandGalleryItem1874.CommandName = "InsertChartConePercentStacked"
        SpreadsheetCommandGalleryItem1874.Description = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1874.Hint = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1875.Caption = "3-D Cone"
        SpreadsheetCommandGalleryItem1875.CommandName = "InsertChartCone"
        SpreadsheetCommandGalleryItem1875.Description = "Compare values across categories and across series and display a cone chart on three axes."
        SpreadsheetCommandGalleryItem1875.Hint = "Compare values across categories and across series and display a cone chart on three axes."
        SpreadsheetCommandGalleryItemGroup196.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1872, SpreadsheetCommandGalleryItem1873, SpreadsheetCommandGalleryItem1874, SpreadsheetCommandGalleryItem1875})
        SpreadsheetCommandGalleryItemGroup197.CommandName = "InsertChartPyramidCommandGroup"
        SpreadsheetCommandGalleryItem1876.Caption = "Clustered Pyramid"
        SpreadsheetCommandGalleryItem1876.CommandName = "InsertChartPyramidClustered"
        SpreadsheetCommandGalleryItem1876.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1876.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1877.Caption = "Stacked Pyramid"
        SpreadsheetCommandGalleryItem1877.CommandName = "InsertChartPyramidStacked"
        SpreadsheetCommandGalleryItem1877.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1877.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1878.Caption = "100% Stacked Pyramid"
        SpreadsheetCommandGalleryItem1878.CommandName = "InsertChartPyramidPercentStacked"
        SpreadsheetCommandGalleryItem1878.Description = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1878.Hint = "Compare the percentage that each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1879.Caption = "3-D Pyramid"
        SpreadsheetCommandGalleryItem1879.CommandName = "InsertChartPyramid"
        SpreadsheetCommandGalleryItem1879.Description = "Compare values across categories and across series and display a pyramid chart on three axes."
        SpreadsheetCommandGalleryItem1879.Hint = "Compare values across categories and across series and display a pyramid chart on three axes."
        SpreadsheetCommandGalleryItemGroup197.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1876, SpreadsheetCommandGalleryItem1877, SpreadsheetCommandGalleryItem1878, SpreadsheetCommandGalleryItem1879})
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup193, SpreadsheetCommandGalleryItemGroup194, SpreadsheetCommandGalleryItemGroup195, SpreadsheetCommandGalleryItemGroup196, SpreadsheetCommandGalleryItemGroup197})
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown6.Manager = Nothing
        Me.CommandBarGalleryDropDown6.Name = "CommandBarGalleryDropDown6"
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup198.CommandName = "InsertChartLine2DCommandGroup"
        SpreadsheetCommandGalleryItem1880.Caption = "Line"
        SpreadsheetCommandGalleryItem1880.CommandName = "InsertChartLine"
        SpreadsheetCommandGalleryItem1880.Description = "Display trend over time (dates, years) or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Useful when there are many data points and the order is important."
        SpreadsheetCommandGalleryItem1880.Hint = "Display trend over time (dates, years) or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Useful when there are many data points and the order is important."
        SpreadsheetCommandGalleryItem1881.Caption = "Stacked Line"
        SpreadsheetCommandGalleryItem1881.CommandName = "InsertChartStackedLine"
        SpreadsheetCommandGalleryItem1881.Description = "Display the trend of the contribution of each value over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a stacked area chart instead."
        SpreadsheetCommandGalleryItem1881.Hint = "Display the trend of the contribution of each value over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a stacked area chart instead."
        SpreadsheetCommandGalleryItem1882.Caption = "100% Stacked line"
        SpreadsheetCommandGalleryItem1882.CommandName = "InsertChartPercentStackedLine"
        SpreadsheetCommandGalleryItem1882.Description = "Display the trend of the percentage each value contributes over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using 100% stacked area chart instead."
        SpreadsheetCommandGalleryItem1882.Hint = "Display the trend of the percentage each value contributes over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using 100% stacked area chart instead."
        SpreadsheetCommandGalleryItem1883.Caption = "Line with Markers"
        SpreadsheetCommandGalleryItem1883.CommandName = "InsertChartLineWithMarkers"
        SpreadsheetCommandGalleryItem1883.Description = "Display trend over time (dates, years) or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Useful when there are only a few data points."
        SpreadsheetCommandGalleryItem1883.Hint = "Display trend over time (dates, years) or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Useful when there are only a few data points."
        SpreadsheetCommandGalleryItem1884.Caption = "Stacked Line with Markers"
        SpreadsheetCommandGalleryItem1884.CommandName = "InsertChartStackedLineWithMarkers"
        SpreadsheetCommandGalleryItem1884.Description = "Display the trend of the contribution of each value over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a stacked area chart instead."
        SpreadsheetCommandGalleryItem1884.Hint = "Display the trend of the contribution of each value over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a stacked area chart instead."
        SpreadsheetCommandGalleryItem1885.Caption = "100% Stacked Line with Markers"
        SpreadsheetCommandGalleryItem1885.CommandName = "InsertChartPercentStackedLineWithMarkers"
        SpreadsheetCommandGalleryItem1885.Description = "Display the trend of the percentage each value contributes over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using 100% stacked area chart instead."
        SpreadsheetCommandGalleryItem1885.Hint = "Display the trend of the percentage each value contributes over time or ordered categories." & ControlChars.CrLf & ControlChars.CrLf & "Consider using 100% stacked area chart instead."
        SpreadsheetCommandGalleryItemGroup198.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1880, SpreadsheetCommandGalleryItem1881, SpreadsheetCommandGalleryItem1882, SpreadsheetCommandGalleryItem1883, SpreadsheetCommandGalleryItem1884, SpreadsheetCommandGalleryItem1885})
        SpreadsheetCommandGalleryItemGroup199.CommandName = "InsertChartLine3DCommandGroup"
        SpreadsheetCommandGalleryItem1886.Caption = "3-D Line"
        SpreadsheetCommandGalleryItem1886.CommandName = "InsertChartLine3D"
        SpreadsheetCommandGalleryItem1886.Description = "Display each row or column of data as a 3-D ribbon on three axes."
        SpreadsheetCommandGalleryItem1886.Hint = "Display each row or column of data as a 3-D ribbon on three axes."
        SpreadsheetCommandGalleryItemGroup199.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1886})
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup198, SpreadsheetCommandGalleryItemGroup199})
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown7.Manager = Nothing
        Me.CommandBarGalleryDropDown7.Name = "CommandBarGalleryDropDown7"
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup200.CommandName = "InsertChartPie2DCommandGroup"
        SpreadsheetCommandGalleryItem1887.Caption = "Pie"
        SpreadsheetCommandGalleryItem1887.CommandName = "InsertChartPie2D"
        SpreadsheetCommandGalleryItem1887.Description = "Display the contribution of each value to a total." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values can be added together or when you have only one data series and all values are" &
    " positive."
        SpreadsheetCommandGalleryItem1887.Hint = "Display the contribution of each value to a total." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values can be added together or when you have only one data series and all values are" &
    " positive."
        SpreadsheetCommandGalleryItem1888.Caption = "Exploded Pie"
        SpreadsheetCommandGalleryItem1888.CommandName = "InsertChartPieExploded2D"
        SpreadsheetCommandGalleryItem1888.Description = "Display the contribution of each value to a total while emphasizing individual values." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a pie chart, and explode individual values i" &
    "nstead."
        SpreadsheetCommandGalleryItem1888.Hint = "Display the contribution of each value to a total while emphasizing individual values." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a pie chart, and explode individual values i" &
    "nstead."
        SpreadsheetCommandGalleryItemGroup200.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1887, SpreadsheetCommandGalleryItem1888})
        SpreadsheetCommandGalleryItemGroup201.CommandName = "InsertChartPie3DCommandGroup"
        SpreadsheetCommandGalleryItem1889.Caption = "Pie in 3-D"
        SpreadsheetCommandGalleryItem1889.CommandName = "InsertChartPie3D"
        SpreadsheetCommandGalleryItem1889.Description = "Display the contribution of each value to a total."
        SpreadsheetCommandGalleryItem1889.Hint = "Display the contribution of each value to a total."
        SpreadsheetCommandGalleryItem1890.Caption = "Exploded pie in 3-D"
        SpreadsheetCommandGalleryItem1890.CommandName = "InsertChartPieExploded3D"
        SpreadsheetCommandGalleryItem1890.Description = "Display the contribution of each value to a total while emphasizing individual values." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a 3-D pie chart, and explode individual valu" &
    "es instead."
        SpreadsheetCommandGalleryItem1890.Hint = "Display the contribution of each value to a total while emphasizing individual values." & ControlChars.CrLf & ControlChars.CrLf & "Consider using a 3-D pie chart, and explode individual valu" &
    "es instead."
        SpreadsheetCommandGalleryItemGroup201.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1889, SpreadsheetCommandGalleryItem1890})
        SpreadsheetCommandGalleryItemGroup202.CommandName = "InsertChartDoughnut2DCommandGroup"
        SpreadsheetCommandGalleryItem1891.Caption = "Doughnut"
        SpreadsheetCommandGalleryItem1891.CommandName = "InsertChartDoughnut2D"
        SpreadsheetCommandGalleryItem1891.Description = "Display the contribution of each value to a total like a pie chart, but it can contain multiple series."
        SpreadsheetCommandGalleryItem1891.Hint = "Display the contribution of each value to a total like a pie chart, but it can contain multiple series."
        SpreadsheetCommandGalleryItem1892.Caption = "Exploded Doughnut"
        SpreadsheetCommandGalleryItem1892.CommandName = "InsertChartDoughnutExploded2D"
        SpreadsheetCommandGalleryItem1892.Description = "Display the contribution of each value to a total while emphasizing individual values like an exploded pie chart, but it can contain multiple series."
        SpreadsheetCommandGalleryItem1892.Hint = "Display the contribution of each value to a total while emphasizing individual values like an exploded pie chart, but it can contain multiple s" &
    "eries."
        SpreadsheetCommandGalleryItemGroup202.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1891, SpreadsheetCommandGalleryItem1892})
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup200, SpreadsheetCommandGalleryItemGroup201, SpreadsheetCommandGalleryItemGroup202})
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown8.Manager = Nothing
        Me.CommandBarGalleryDropDown8.Name = "CommandBarGalleryDropDown8"
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup203.CommandName = "InsertChartBar2DCommandGroup"
        SpreadsheetCommandGalleryItem1893.Caption = "Clustered Bar"
        SpreadsheetCommandGalleryItem1893.CommandName = "InsertChartBarClustered2D"
        SpreadsheetCommandGalleryItem1893.Description = "Compare values across categories using horizontal rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values on the chart represent durations or when the categor" &
    "y text is very long."
        SpreadsheetCommandGalleryItem1893.Hint = "Compare values across categories using horizontal rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values on the chart represent durations or when the categor" &
    "y text is very long."
        SpreadsheetCommandGalleryItem1894.Caption = "Stacked Bar"
        SpreadsheetCommandGalleryItem1894.CommandName = "InsertChartBarStacked2D"
        SpreadsheetCommandGalleryItem1894.Description = "Compare the contribution of each value to a total across categories by using horizontal rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values on the chart represent durations " &
    "or when the category text is very long."
        SpreadsheetCommandGalleryItem1894.Hint = "Compare the contribution of each value to a total across categories by using horizontal rectangles." & ControlChars.CrLf & ControlChars.CrLf & "Use it when the values on the chart represent durations " &
    "or when the category text is very long."
        SpreadsheetCommandGalleryItem1895.Caption = "100% Stacked Bar"
        SpreadsheetCommandGalleryItem1895.CommandName = "InsertChartBarPercentStacked2D"
        SpreadsheetCommandGalleryItem1895.Description = ComponentResourceManager1.GetString("SpreadsheetCommandGalleryItem447.Description")
        SpreadsheetCommandGalleryItem1895.Hint = ComponentResourceManager1.GetString("SpreadsheetCommandGalleryItem447.Hint")
        SpreadsheetCommandGalleryItemGroup203.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1893, SpreadsheetCommandGalleryItem1894, SpreadsheetCommandGalleryItem1895})
        SpreadsheetCommandGalleryItemGroup204.CommandName = "InsertChartBar3DCommandGroup"
        SpreadsheetCommandGalleryItem1896.Caption = "Clustered Bar in 3-D"
        SpreadsheetCommandGalleryItem1896.CommandName = "InsertChartBarClustered3D"
        SpreadsheetCommandGalleryItem1896.Description = "Compare values across categories and display clustered bars in 3-D format."
        SpreadsheetCommandGalleryItem1896.Hint = "Compare values across categories and display clustered bars in 3-D format."
        SpreadsheetCommandGalleryItem1897.Caption = "Stacked Bar in 3-D"
        SpreadsheetCommandGalleryItem1897.CommandName = "InsertChartBarStacked3D"
        SpreadsheetCommandGalleryItem1897.Description = "Compare the contribution of each value to a total across categories and display stacked bars in 3-D format."
        SpreadsheetCommandGalleryItem1897.Hint = "Compare the contribution of each value to a total across categories and display stacked bars in 3-D format."
        SpreadsheetCommandGalleryItem1898.Caption = "100% Stacked Bar in 3-D"
        SpreadsheetCommandGalleryItem1898.CommandName = "InsertChartBarPercentStacked3D"
        SpreadsheetCommandGalleryItem1898.Description = "Compare the percentange each value contributes to a total across categories and display 100% stacked bars in 3-D format."
        SpreadsheetCommandGalleryItem1898.Hint = "Compare the percentange each value contributes to a total across categories and display 100% stacked bars in 3-D format."
        SpreadsheetCommandGalleryItemGroup204.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1896, SpreadsheetCommandGalleryItem1897, SpreadsheetCommandGalleryItem1898})
        SpreadsheetCommandGalleryItemGroup205.CommandName = "InsertChartHorizontalCylinderCommandGroup"
        SpreadsheetCommandGalleryItem1899.Caption = "Clustered Horizontal Cylinder"
        SpreadsheetCommandGalleryItem1899.CommandName = "InsertChartHorizontalCylinderClustered"
        SpreadsheetCommandGalleryItem1899.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1899.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1900.Caption = "Stacked Horizontal Cylinder"
        SpreadsheetCommandGalleryItem1900.CommandName = "InsertChartHorizontalCylinderStacked"
        SpreadsheetCommandGalleryItem1900.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1900.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1901.Caption = "100% Stacked Horizontal Cylinder"
        SpreadsheetCommandGalleryItem1901.CommandName = "InsertChartHorizontalCylinderPercentStacked"
        SpreadsheetCommandGalleryItem1901.Description = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1901.Hint = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItemGroup205.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1899, SpreadsheetCommandGalleryItem1900, SpreadsheetCommandGalleryItem1901})
        SpreadsheetCommandGalleryItemGroup206.CommandName = "InsertChartHorizontalConeCommandGroup"
        SpreadsheetCommandGalleryItem1902.Caption = "Clustered Horizontal Cone"
        SpreadsheetCommandGalleryItem1902.CommandName = "InsertChartHorizontalConeClustered"
        SpreadsheetCommandGalleryItem1902.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1902.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1903.Caption = "Stacked Horizontal Cone"
        SpreadsheetCommandGalleryItem1903.CommandName = "InsertChartHorizontalConeStacked"
        SpreadsheetCommandGalleryItem1903.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1903.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1904.Caption = "100% Stacked Horizontal Cone"
        SpreadsheetCommandGalleryItem1904.CommandName = "InsertChartHorizontalConePercentStacked"
        SpreadsheetCommandGalleryItem1904.Description = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1904.Hint = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItemGroup206.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1902, SpreadsheetCommandGalleryItem1903, SpreadsheetCommandGalleryItem1904})
        SpreadsheetCommandGalleryItemGroup207.CommandName = "InsertChartHorizontalPyramidCommandGroup"
        SpreadsheetCommandGalleryItem1905.Caption = "Clustered Horizontal Pyramid"
        SpreadsheetCommandGalleryItem1905.CommandName = "InsertChartHorizontalPyramidClustered"
        SpreadsheetCommandGalleryItem1905.Description = "Compare values across categories."
        SpreadsheetCommandGalleryItem1905.Hint = "Compare values across categories."
        SpreadsheetCommandGalleryItem1906.Caption = "Stacked Horizontal Pyramid"
        SpreadsheetCommandGalleryItem1906.CommandName = "InsertChartHorizontalPyramidStacked"
        SpreadsheetCommandGalleryItem1906.Description = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1906.Hint = "Compare the contribution of each value to a total across categories."
        SpreadsheetCommandGalleryItem1907.Caption = "100% Stacked Horizontal Pyramid"
        SpreadsheetCommandGalleryItem1907.CommandName = "InsertChartHorizontalPyramidPercentStacked"
        SpreadsheetCommandGalleryItem1907.Description = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItem1907.Hint = "Compare the percentange each value contributes to a total across categories."
        SpreadsheetCommandGalleryItemGroup207.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1905, SpreadsheetCommandGalleryItem1906, SpreadsheetCommandGalleryItem1907})
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup203, SpreadsheetCommandGalleryItemGroup204, SpreadsheetCommandGalleryItemGroup205, SpreadsheetCommandGalleryItemGroup206, SpreadsheetCommandGalleryItemGroup207})
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown9.Manager = Nothing
        Me.CommandBarGalleryDropDown9.Name = "CommandBarGalleryDropDown9"
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup208.CommandName = "InsertChartArea2DCommandGroup"
        SpreadsheetCommandGalleryItem1908.Caption = "Area"
        SpreadsheetCommandGalleryItem1908.CommandName = "InsertChartArea"
        SpreadsheetCommandGalleryItem1908.Description = "Display the trend of values over time or categories."
        SpreadsheetCommandGalleryItem1908.Hint = "Display the trend of values over time or categories."
        SpreadsheetCommandGalleryItem1909.Caption = "Stacked Area"
        SpreadsheetCommandGalleryItem1909.CommandName = "InsertChartStackedArea"
        SpreadsheetCommandGalleryItem1909.Description = "Display the trend of the contribution of each value over time or categories." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the trend in the total across series for one c" &
    "ategory."
        SpreadsheetCommandGalleryItem1909.Hint = "Display the trend of the contribution of each value over time or categories." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the trend in the total across series for one c" &
    "ategory."
        SpreadsheetCommandGalleryItem1910.Caption = "100% Stacked Area"
        SpreadsheetCommandGalleryItem1910.CommandName = "InsertChartPercentStackedArea"
        SpreadsheetCommandGalleryItem1910.Description = "Display the trend of the percentage each value contibutes over time or categories." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the trend in the proportion of each series."
        SpreadsheetCommandGalleryItem1910.Hint = "Display the trend of the percentage each value contibutes over time or categories." & ControlChars.CrLf & ControlChars.CrLf & "Use it to emphasize the trend in the proportion of each series."
        SpreadsheetCommandGalleryItemGroup208.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1908, SpreadsheetCommandGalleryItem1909, SpreadsheetCommandGalleryItem1910})
        SpreadsheetCommandGalleryItemGroup209.CommandName = "InsertChartArea3DCommandGroup"
        SpreadsheetCommandGalleryItem1911.Caption = "3-D Area"
        SpreadsheetCommandGalleryItem1911.CommandName = "InsertChartArea3D"
        SpreadsheetCommandGalleryItem1911.Description = "Display the trend of values over time or categories using areas on three axes."
        SpreadsheetCommandGalleryItem1911.Hint = "Display the trend of values over time or categories using areas on three axes."
        SpreadsheetCommandGalleryItem1912.Caption = "Stacked Area in 3-D"
        SpreadsheetCommandGalleryItem1912.CommandName = "InsertChartStackedArea3D"
        SpreadsheetCommandGalleryItem1912.Description = "Display the trend of the contribution of each value over time or categories by using stacked areas in a 3-D format."
        SpreadsheetCommandGalleryItem1912.Hint = "Display the trend of the contribution of each value over time or categories by using stacked areas in a 3-D format."
        SpreadsheetCommandGalleryItem1913.Caption = "100% Stacked Area in 3-D"
        SpreadsheetCommandGalleryItem1913.CommandName = "InsertChartPercentStackedArea3D"
        SpreadsheetCommandGalleryItem1913.Description = "Display the trend of the percentage each value contributes over time or categories by using 100% stacked areas in 3-D format."
        SpreadsheetCommandGalleryItem1913.Hint = "Display the trend of the percentage each value contributes over time or categories by using 100% stacked areas in 3-D format."
        SpreadsheetCommandGalleryItemGroup209.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1911, SpreadsheetCommandGalleryItem1912, SpreadsheetCommandGalleryItem1913})
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup208, SpreadsheetCommandGalleryItemGroup209})
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown10.Manager = Nothing
        Me.CommandBarGalleryDropDown10.Name = "CommandBarGalleryDropDown10"
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup210.CommandName = "InsertChartScatterCommandGroup"
        SpreadsheetCommandGalleryItem1914.Caption = "Scatter with only Markers"
        SpreadsheetCommandGalleryItem1914.CommandName = "InsertChartScatterMarkers"
        SpreadsheetCommandGalleryItem1914.Description = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when the values are not in X-axis order or when they represent separate measurements."
        SpreadsheetCommandGalleryItem1914.Hint = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when the values are not in X-axis order or when they represent separate measurements."
        SpreadsheetCommandGalleryItem1915.Caption = "Scatter with Smooth Lines and Markers"
        SpreadsheetCommandGalleryItem1915.CommandName = "InsertChartScatterSmoothLinesAndMarkers"
        SpreadsheetCommandGalleryItem1915.Description = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are a few data points in X-axis order and the data represents a function."
        SpreadsheetCommandGalleryItem1915.Hint = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are a few data points in X-axis order and the data represents a function."
        SpreadsheetCommandGalleryItem1916.Caption = "Scatter with Smooth Lines"
        SpreadsheetCommandGalleryItem1916.CommandName = "InsertChartScatterSmoothLines"
        SpreadsheetCommandGalleryItem1916.Description = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are many data points in X-axis order and the data represents a function."
        SpreadsheetCommandGalleryItem1916.Hint = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are many data points in X-axis order and the data represents a function."
        SpreadsheetCommandGalleryItem1917.Caption = "Scatter with Straight Lines and Markers"
        SpreadsheetCommandGalleryItem1917.CommandName = "InsertChartScatterLinesAndMarkers"
        SpreadsheetCommandGalleryItem1917.Description = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are a few data points in X-axis order and the data represents separate samples."
        SpreadsheetCommandGalleryItem1917.Hint = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are a few data points in X-axis order and the data represents separate samples."
        SpreadsheetCommandGalleryItem1918.Caption = "Scatter with Straight Lines"
        SpreadsheetCommandGalleryItem1918.CommandName = "InsertChartScatterLines"
        SpreadsheetCommandGalleryItem1918.Description = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are many data points in X-axis order and the data represents separate samples."
        SpreadsheetCommandGalleryItem1918.Hint = "Compare pairs of values." & ControlChars.CrLf & ControlChars.CrLf & "Use is when there are many data points in X-axis order and the data represents separate samples."
        SpreadsheetCommandGalleryItemGroup210.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1914, SpreadsheetCommandGalleryItem1915, SpreadsheetCommandGalleryItem1916, SpreadsheetCommandGalleryItem1917, SpreadsheetCommandGalleryItem1918})
        SpreadsheetCommandGalleryItemGroup211.CommandName = "InsertChartBubbleCommandGroup"
        SpreadsheetCommandGalleryItem1919.Caption = "Bubble"
        SpreadsheetCommandGalleryItem1919.CommandName = "InsertChartBubble"
        SpreadsheetCommandGalleryItem1919.Description = "Resembles a scatter chart, but compares sets of three values instead of two. The third value determines the size of the bubble marker."
        SpreadsheetCommandGalleryItem1919.Hint = "Resembles a scatter chart, but compares sets of three values instead of two. The third value determines the size of the bubble marker."
        SpreadsheetCommandGalleryItem1920.Caption = "Bubble with a 3-D effect"
        SpreadsheetCommandGalleryItem1920.CommandName = "InsertChartBubble3D"
        SpreadsheetCommandGalleryItem1920.Description = "Resembles a scatter chart, but compares sets of three values instead of two. The third value determines the size of the bubble marker, which" &
    " is displayed with a 3-D effect."
        SpreadsheetCommandGalleryItem1920.Hint = "Resembles a scatter chart, but compares sets of three values instead of two. The third value determines the size of the bubble marker, which" &
    " is displayed with a 3-D effect."
        SpreadsheetCommandGalleryItemGroup211.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1919, SpreadsheetCommandGalleryItem1920})
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup210, SpreadsheetCommandGalleryItemGroup211})
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown11.Manager = Nothing
        Me.CommandBarGalleryDropDown11.Name = "CommandBarGalleryDropDown11"
        CType(Me.CommandBarGalleryDropDown12.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False

    End Sub

End Class

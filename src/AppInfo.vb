Friend NotInheritable Class AppInfo
    Private Sub New()
    End Sub
    Friend Const Author = "Alex Rowan"
    Friend Const Company = "Alex Rowan"
    Friend Const ProductName = "MyGANTT"
    Friend Const AssemblyTitle = "MyGANTT"
    Friend Const ProductDescription = "Projects Management System"
    Friend Const BuildYear = "2024"
    Friend Const VersionMajor = "7"
    Friend Const VersionMinor = "10"
    ''' <summary>
    ''' This is typed by Enums.Tier, so the default can only be one of its members.
    ''' </summary>
    Friend Const DefaultTier As Enums.Tier = Enums.Tier.High
    Friend Const ProductTitle = "Projects Management System"
    Friend Const Creator = "Alex Rowan"
    Friend Const AssemblyProduct = "MyGANTT"
    Friend Const Copyright = "Copyright © 2016-2024 by Alex Rowan - All rights reserved"
    Friend Const Vendor = "Alex Rowan"
    Friend Const VersionBuild = "28"
    Friend Const InstallFolder = "MYGANTT"
    Friend Const ReleaseStage = "Beta"
    Friend Const Platform = "WIN"
    Friend Const ArchitectureBits = "64"
    Friend Const Website = "http://www.alexrowan.example"
    Friend Const Culture = "EN"
    Friend Const License = "Free"
    ''' <summary>
    ''' The extension includes the leading dot, so it can be appended to a bare file name as it
    ''' is.
    ''' </summary>
    Friend Const FileExtension = ".mygantt"
    Friend Const PlaceholderA = "---"
    Friend Const PlaceholderB = "---"
    Friend Const PlaceholderC = "---"
End Class

Imports System.Runtime.InteropServices

''' <summary>
''' This uses the same COM layout as ArcCatalogExtension but with its own GUIDs, so each class gets
''' separate registry keys.
''' </summary>
<ComClass(Synchronizer.ClassId, Synchronizer.InterfaceId, Synchronizer.EventsId)> _
<ProgId("MideDex.Synchronizer")> _
Public Class Synchronizer

#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "671d8157-a8dc-49ab-b9f6-aac239825110"
    Public Const InterfaceId As String = "98ed5d4b-c160-48b1-976f-3a86a8fd145f"
    Public Const EventsId As String = "ff1af74c-ff2d-4058-9f39-a33499ea9f74"
#End Region

#Region "COM Registration Function(s)"
    ''' <summary>
    ''' This runs during RegisterAssembly, including from EMEInstaller.Install. ComVisible False
    ''' hides it from COM clients.
    ''' </summary>
    <ComRegisterFunction(), ComVisibleAttribute(False)> _
    Public Shared Sub RegisterFunction(ByVal registerType As Type)

        ' Required for ArcGIS Component Category Registrar support
        ArcGISCategoryRegistration(registerType)

    End Sub

    <ComUnregisterFunction(), ComVisibleAttribute(False)> _
    Public Shared Sub UnregisterFunction(ByVal registerType As Type)

        ' Required for ArcGIS Component Category Registrar support
        ArcGISCategoryUnregistration(registerType)

    End Sub

#Region "ArcGIS Component Category Registrar generated code"
    ''' <summary> 
    ''' Required method for ArcGIS Component Category registration -  
    ''' Do not modify the contents of this method with the code editor. 
    ''' </summary> 
    Private Shared Sub ArcGISCategoryRegistration(ByVal registerType As Type)
        ' The key is built from ClassId, e.g.
        ' HKEY_CLASSES_ROOT\CLSID\{671d8157-a8dc-49ab-b9f6-aac239825110}.
        Dim regKey As String = String.Format("HKEY_CLASSES_ROOT\CLSID\{{{0}}}", registerType.GUID)

    End Sub
    ''' <summary> 
    ''' Required method for ArcGIS Component Category unregistration -  
    ''' Do not modify the contents of this method with the code editor. 
    ''' </summary> 
    Private Shared Sub ArcGISCategoryUnregistration(ByVal registerType As Type)
        Dim regKey As String = String.Format("HKEY_CLASSES_ROOT\CLSID\{{{0}}}", registerType.GUID)

    End Sub

#End Region
#End Region

    ' A creatable COM class must have a Public Sub New() 
    ' with no parameters, otherwise, the class will not be 
    ' registered in the COM registry and cannot be created 
    ' via CreateObject.
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' As a public member, this is on the COM class interface, so the host reads it through COM.
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            ' A fixed string, so every call returns the same name.
            Return "IXDEZO Synchronizer"
        End Get
    End Property

End Class

Imports System.Runtime.InteropServices

''' <summary>
''' ComClass builds the COM class interface from the public members, using the three GUIDs below as
''' CLSID, interface IID and events IID.
''' </summary>
<ComClass(ArcCatalogExtension.ClassId, ArcCatalogExtension.InterfaceId, ArcCatalogExtension.EventsId)> _
<ProgId("MideDex.ArcCatalogExtension")> _
Public Class ArcCatalogExtension

#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "6d7de859-76ee-4731-8749-a314f7f5ba77"
    ''' <summary>
    ''' Public members form the interface under this IID, so adding or removing one changes its
    ''' layout without changing the IID.
    ''' </summary>
    Public Const InterfaceId As String = "2c50b677-02ae-442b-bf86-e475e624b227"
    Public Const EventsId As String = "8bcdd0e2-21db-4823-ba78-7958266dcf4f"
#End Region

#Region "COM Registration Function(s)"

    ''' <summary>
    ''' RegistrationServices calls this after writing the standard class keys. ComVisible False
    ''' keeps it off the COM interface.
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

#End Region

#Region "ArcGIS Component Category Registrar generated code"
    ''' <summary> 
    ''' Required method for ArcGIS Component Category registration -  
    ''' Do not modify the contents of this method with the code editor. 
    ''' </summary> 
    Private Shared Sub ArcGISCategoryRegistration(ByVal registerType As Type)
        ' registerType.GUID equals ClassId, and the doubled braces become literal ones, giving
        ' HKEY_CLASSES_ROOT\CLSID\{6d7de859-76ee-4731-8749-a314f7f5ba77}.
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


    ' A creatable COM class must have a Public Sub New() 
    ' With no parameters, otherwise, the class will not be 
    ' registered in the COM registry and cannot be created 
    ' via CreateObject.
    ''' <summary>
    ''' Class constructor.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub dummy()

    End Sub

End Class

Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Runtime.InteropServices

''' <summary>
''' RunInstaller True lets installer tools find and run this class.
''' </summary>
<RunInstaller(True)> Public Class EMEInstaller
    Inherits System.Configuration.Install.Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even if disposing the container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' The base install runs first, and an exception from RegisterAssembly fails the install.
    ''' SetCodeBase records the DLL's file path so COM can load it from where it was installed.
    ''' </summary>
    Overrides Public Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)

        ' when the installer executes, we will register the dll
        Dim rs As New Runtime.InteropServices.RegistrationServices

        ' similar to regasm eme.dll /codebase
        rs.RegisterAssembly(Me.GetType.Assembly(), AssemblyRegistrationFlags.SetCodeBase)
    End Sub

    ''' <summary>
    ''' Unregistering also calls each class's ComUnregisterFunction.
    ''' </summary>
    Overrides Public Sub Uninstall(ByVal savedState As System.Collections.IDictionary)
        MyBase.Uninstall(savedState)

        Dim rs As New Runtime.InteropServices.RegistrationServices

        ' similar to regasm /u eme.dll
        rs.UnregisterAssembly(Me.GetType.Assembly())
    End Sub
End Class

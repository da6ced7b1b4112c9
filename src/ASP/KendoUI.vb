' Supplies an ASP.NET page theme that defines no control skins and links four Kendo UI
' stylesheets. The page runtime reads the overridden properties to resolve theme paths and add the
' stylesheet links.
Option Strict On
Option Explicit On


Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope>
Public Class KendoUI
    Inherits System.Web.UI.PageTheme
    
    Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory() As String
        Get
            ' Theme-relative paths resolve against this fixed application-relative folder.
            Return "/Passwordstate8/App_Themes/KendoUI/"
        End Get
    End Property
    
    ''' <summary>
    ''' Starts with capacity zero and is never filled, so ControlSkins hands back an empty
    ''' dictionary and no control is skinned.
    ''' </summary>
    Private __controlSkins As System.Collections.Specialized.HybridDictionary = New System.Collections.Specialized.HybridDictionary(0)
    
    Protected Overrides ReadOnly Property ControlSkins() As System.Collections.IDictionary
        Get
            Return Me.__controlSkins
        End Get
    End Property
    
    ''' <summary>
    ''' Four paths, each rooted at the application with ~, all in the theme's Kendo UI folder.
    ''' </summary>
    Private __linkedStyleSheets() As String = New String(3) {"~/App_Themes/KendoUI/2019.2.619/kendo.common.min.css", "~/App_Themes/KendoUI/2019.2.619/kendo.flat.min.css", "~/App_Themes/KendoUI/2019.2.619/kendo.mobile.nova.min.css", "~/App_Themes/KendoUI/2019.2.619/kendo.nova.min.css"}
    
    Protected Overrides ReadOnly Property LinkedStyleSheets() As String()
        Get
            Return Me.__linkedStyleSheets
        End Get
    End Property
    
    Private Shared __initialized As Boolean = False
    
    <System.Diagnostics.DebuggerNonUserCode>
    Public Sub New()
        MyBase.New
        ' The shared flag flips to True on the first construction only; no shown code reads it.
        If Not KendoUI.__initialized Then
            KendoUI.__initialized = True
        End If
    End Sub
    
End Class
End Namespace

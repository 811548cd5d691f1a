' Lets a borderless form be dragged with the mouse and asks the user to confirm before the
' application exits. The three mouse handlers share the module-level point and flag: mDown must
' run first to arm the drag, mMove then shifts the target by the cursor's offset, and mUp ends it.
' The My.Resources module creates one ResourceManager on first use and looks up each bitmap by its
' string name.
#Region "Imports"

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
#End Region

Module modFunctions

#Region "Form properties"

#Region "Moves the form without bars"

    ''' <summary>
    ''' Cursor position inside the sender at mouse-down; mMove subtracts it to get how far the
    ''' cursor has moved since then.
    ''' </summary>
    Public myCoolPoint As New Point
    ''' <summary>
    ''' Gate for mMove; only mDown sets it and mUp clears it, so moves without a press change
    ''' nothing.
    ''' </summary>
    Public allowCoolMove As Boolean = False

    Public Sub mDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        myCoolPoint = New Point(e.X, e.Y)
        allowCoolMove = True
        ' sender is typed Object, so setting Cursor is late-bound and fails at run time if the
        ' sender has no Cursor property.
        sender.Cursor = Cursors.SizeAll
    End Sub

    Public Sub mUp(ByVal sender As Object)
        allowCoolMove = False
        sender.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Object2Move is also late-bound and needs a settable Location of type Point.
    ''' </summary>
    Public Sub mMove(ByVal sender As Object, ByVal e As MouseEventArgs, ByVal Object2Move As Object)
        If allowCoolMove Then
            ' Example: location (100,50), press at (10,10), move event at (15,12) gives (105,52).
            ' When the moved object is the sender, its coordinates shift with it, so the cursor is
            ' back at (10,10) relative to it and the next event measures only new motion.
            Object2Move.Location = New Point(Object2Move.Location.X + e.X - myCoolPoint.X, Object2Move.Location.Y + e.Y - myCoolPoint.Y)
        End If
    End Sub
#End Region

#End Region


#Region "Exit program"
    Sub ExitAll()
        Try
            ' Only a Yes result exits; any other answer returns and the program keeps running.
            If ShowMessage.ShowMsg("Afsluiten?", "Let op!", ShowMessage.ShowMsgImage.Confirm, ShowMessage.ShowMsgButtons.YesNo, ShowMessage.ShowMsgDefaultButton.Button1) = DialogResult.Yes Then
                Application.Exit()
            End If
        Catch ex As Exception
            End
        End Try
    End Sub
#End Region


End Module

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built once, on the first read, and the same instance is returned
                ' after that.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name must match the embedded resources name, or every GetObject
                    ' call below fails.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SystemInformation.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' While this is Nothing, lookups use the current thread's UI culture.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property checked_option() As System.Drawing.Bitmap
            Get
                ' GetObject returns Nothing for an unknown name, and CType then passes Nothing on
                ' to the caller.
                Dim obj As Object = ResourceManager.GetObject("checked_option", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Confirm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Confirm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property delete_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property exit2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exit2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property info_48() As System.Drawing.Bitmap
            Get
                ' Lookups use the string, not the property name; this one has a hyphen that the
                ' property name cannot hold.
                Dim obj As Object = ResourceManager.GetObject("info-48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mail2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Media_Start() As System.Drawing.Bitmap
            Get
                ' The hyphenated resource name maps to an underscored property here as well.
                Dim obj As Object = ResourceManager.GetObject("Media-Start", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property uncheck_option() As System.Drawing.Bitmap
            Get
                ' As with the other bitmaps, a new lookup is made on each read, and the cached
                ' manager does the work.
                Dim obj As Object = ResourceManager.GetObject("uncheck_option", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

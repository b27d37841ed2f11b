Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LimitLogins3Client.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ClientBackground1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ClientBackground1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ClientBackground_Collapsed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ClientBackground_Collapsed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clock_Alarm_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Clock_Alarm_Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Collapse_Up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Collapse_Up", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Computer_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Computer_Light", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Computer_Speaker_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Computer_Speaker_Black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Computer_Speaker_Black_Delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Computer_Speaker_Black_Delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Database32px() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Database32px", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Display_2_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Display_2_Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Display_4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Display_4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoubleLogin1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoubleLogin1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hibernate1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hibernate1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hour_Glass_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hour_Glass_Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LogOff() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LogOff", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Restart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Restart", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shutdown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shutdown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Suspend2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Suspend2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_Security() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Symbol_Security", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Task() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Task", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property User_Home_Male() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("User_Home_Male", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Window_Tile() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Window_Tile", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Window_Tile2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Window_Tile2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smaller_lock_on_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("smaller_lock_on_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources

    ''' <summary>
    ''' The toolbar images held in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If (resourceMan Is Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DipoleDesigner.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetBitmap(ByVal Name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(Name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property exit_red() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("exit_red")
            End Get
        End Property

        Friend ReadOnly Property minimize_gray() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("minimize_gray")
            End Get
        End Property

        Friend ReadOnly Property info_blue() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("info_blue")
            End Get
        End Property

        Friend ReadOnly Property help_olive() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("help_olive")
            End Get
        End Property

        Friend ReadOnly Property printer_blue() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printer_blue")
            End Get
        End Property

        Friend ReadOnly Property printer_blue_yellow() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printer_blue_yellow")
            End Get
        End Property

    End Module

End Namespace

Namespace My.Resources

    'The strongly typed resources of My Project/Resources.resx that the code names; the card
    'faces are read by name in InitializeCards.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BidEuchreII.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BtnCancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnCancel"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnExit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnExit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnHelp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnHelp"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnNewGame() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnNewGame"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnOptions() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnOptions"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnSave() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnSave"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CardBack() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CardBack"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CJ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CJ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DJ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DJ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HJ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HJ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MSGBInfo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MSGBInfo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MsgboxQuestion() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MsgboxQuestion"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NOSUITIMAGE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NOSUITIMAGE"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NT() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NT"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SJ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SJ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CardSlide() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("CardSlide")
            End Get
        End Property

        Friend ReadOnly Property Shuffle() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Shuffle")
            End Get
        End Property
    End Module
End Namespace

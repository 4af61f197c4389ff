Namespace My.Resources

    ''' <summary>
    ''' The images that Form1 reads, kept in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Populous_Game_Values_Module.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aod() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aod"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ballon_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ballon_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Balloon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Balloon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blast() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blast"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueArmUp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueArmUp"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueFireJumpingFront() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueFireJumpingFront"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BluePickBum() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BluePickBum"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueShaStand() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueShaStand"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueWarriorPunch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueWarriorPunch"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Boat() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Boat"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clock_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Clock_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property convert() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("convert"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earthquake() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("earthquake"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property firestorm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("firestorm"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flatten() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flatten"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FW() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FW"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hut() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hut"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hutdefault() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hutdefault"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hypnosis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hypnosis"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invisible() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invisible"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property landbridge() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("landbridge"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightning"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magic_sheild() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magic_sheild"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preacher() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preacher"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property red_cross_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red_cross_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sink() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sink"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spells() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("spells"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("spy"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SpyFlinch1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SpyFlinch1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swamp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("swamp"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swarm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("swarm"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tornado() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tornado"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tower() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tower"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unknow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unknow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volcano() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("volcano"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WarirorHut() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WarirorHut"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WildEat() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WildEat"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wood() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wood"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources

    ''' <summary>The program's images and the pieces of CustomOrgan XML that the ODF writers append.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Melledex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BGround001() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BGround001"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BGround006() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BGround006"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BGround011() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BGround011"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BGround015() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BGround015"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BGroundBlackMetal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BGroundBlackMetal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Button01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Button03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ButtonDivisionOn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ButtonDivisionOn"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Label01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Label01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Label03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Label03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Orgue_Invalides() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Orgue_Invalides"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property label() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("label"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property toe_piston_Off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("toe_piston_Off"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ExpressPedalSteAnne() As String
            Get
                Return ResourceManager.GetString("ExpressPedalSteAnne")
            End Get
        End Property

        Friend ReadOnly Property NoisesDivision() As String
            Get
                Return ResourceManager.GetString("NoisesDivision")
            End Get
        End Property

        Friend ReadOnly Property Noise_Blower_rank() As String
            Get
                Return ResourceManager.GetString("Noise_Blower_rank")
            End Get
        End Property

        Friend ReadOnly Property Noise_Blower_Stop() As String
            Get
                Return ResourceManager.GetString("Noise_Blower_Stop")
            End Get
        End Property

        Friend ReadOnly Property Noise_KeyAction() As String
            Get
                Return ResourceManager.GetString("Noise_KeyAction")
            End Get
        End Property

        Friend ReadOnly Property Noise_StopAction() As String
            Get
                Return ResourceManager.GetString("Noise_StopAction")
            End Get
        End Property

        Friend ReadOnly Property button01_31x30() As String
            Get
                Return ResourceManager.GetString("button01_31x30")
            End Get
        End Property

        Friend ReadOnly Property button03_15x15() As String
            Get
                Return ResourceManager.GetString("button03_15x15")
            End Get
        End Property

        Friend ReadOnly Property button04_supplement() As String
            Get
                Return ResourceManager.GetString("button04_supplement")
            End Get
        End Property

        Friend ReadOnly Property definition_des_Tabs() As String
            Get
                Return ResourceManager.GetString("definition_des_Tabs")
            End Get
        End Property

        Friend ReadOnly Property definition_des_Tabs_supplement() As String
            Get
                Return ResourceManager.GetString("definition_des_Tabs_supplement")
            End Get
        End Property

        Friend ReadOnly Property label01_ID39() As String
            Get
                Return ResourceManager.GetString("label01_ID39")
            End Get
        End Property

        Friend ReadOnly Property label03_ID41() As String
            Get
                Return ResourceManager.GetString("label03_ID41")
            End Get
        End Property

        Friend ReadOnly Property r02_required() As String
            Get
                Return ResourceManager.GetString("r02_required")
            End Get
        End Property

        Friend ReadOnly Property r08_custom_manual() As String
            Get
                Return ResourceManager.GetString("r08_custom_manual")
            End Get
        End Property

        Friend ReadOnly Property r10_Hwk_old_pedal_style() As String
            Get
                Return ResourceManager.GetString("r10_Hwk_old_pedal_style")
            End Get
        End Property

        Friend ReadOnly Property r12_custom_control1() As String
            Get
                Return ResourceManager.GetString("r12_custom_control1")
            End Get
        End Property

        Friend ReadOnly Property r14_exp_pedal() As String
            Get
                Return ResourceManager.GetString("r14_exp_pedal")
            End Get
        End Property

        Friend ReadOnly Property r15_custom_control4() As String
            Get
                Return ResourceManager.GetString("r15_custom_control4")
            End Get
        End Property

        Friend ReadOnly Property r16_custom_label() As String
            Get
                Return ResourceManager.GetString("r16_custom_label")
            End Get
        End Property

        Friend ReadOnly Property r17_toe_piston() As String
            Get
                Return ResourceManager.GetString("r17_toe_piston")
            End Get
        End Property

        Friend ReadOnly Property r61_rank_8_not_enclosed() As String
            Get
                Return ResourceManager.GetString("r61_rank_8_not_enclosed")
            End Get
        End Property

        Friend ReadOnly Property r80_stop_rank() As String
            Get
                Return ResourceManager.GetString("r80_stop_rank")
            End Get
        End Property

        Friend ReadOnly Property r90_stop() As String
            Get
                Return ResourceManager.GetString("r90_stop")
            End Get
        End Property

        Friend ReadOnly Property r90_stop_part2() As String
            Get
                Return ResourceManager.GetString("r90_stop_part2")
            End Get
        End Property

    End Module
End Namespace

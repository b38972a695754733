Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's images, read from Resources.resx. The pictures in Resources\ are blank
    'placeholders, one for each size the forms show.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SubAdd_2007.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property imgBackMain() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgBackMain", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgBrazilian() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgBrazilian", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDelete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDelete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDeleteDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDeleteDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDeleteDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDeleteDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDeleteSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDeleteSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDisc() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDisc", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDiscDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDiscDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDiscDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDiscDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDiscSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDiscSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDonate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDonate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDown1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDown1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDown1Dis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDown1Dis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDown1Down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDown1Down", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDown1Sel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDown1Sel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDownDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDownDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDownSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDownSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDutch() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgDutch", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgEdit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgEdit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgEditDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgEditDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgEditDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgEditDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgEditSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgEditSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastForward() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastForward", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastForwardDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastForwardDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastForwardDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastForwardDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastForwardSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastForwardSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastReverse() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastReverse", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastReverseDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastReverseDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastReverseDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastReverseDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFastReverseSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgFastReverseSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgGerman() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgGerman", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgGreek() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgGreek", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgList() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgList", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgManyFlags() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgManyFlags", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMax() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMax", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMaxDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMaxDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMaxDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMaxDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMaxSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMaxSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMute() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMute", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMuteDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMuteDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgMuteSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgMuteSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpen", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPause", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPauseDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPauseDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPauseSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPauseSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPlay() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPlay", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPlayDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPlayDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPlayDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPlayDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPlaySel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPlaySel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPolish() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPolish", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPortuguese() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPortuguese", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgRefresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgRefresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgRefreshDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgRefreshDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgRefreshSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgRefreshSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgReset() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgReset", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgResetDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgResetDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgResetDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgResetDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgResetSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgResetSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSearch() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSearch", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSearchDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSearchDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSearchSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSearchSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSound() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSound", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSoundDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSoundDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSoundSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSoundSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSpanish() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSpanish", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgStop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStopDis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgStopDis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStopDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgStopDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStopSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgStopSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgSwedish() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgSwedish", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgTurkish() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgTurkish", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUp1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUp1Dis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUp1Dis", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUp1Down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUp1Down", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUp1Sel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUp1Sel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUpdate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUpdate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUpDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUpDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgUpSel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgUpSel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol0_2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol0_2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol1_2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol1_2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol2_2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol2_2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol3_2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol3_2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgVol4_2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgVol4_2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

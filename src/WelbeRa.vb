' ====== WelbeRa インポートファイル =========================================================================================================
Public Class WelbeRa
    Public ver As String = "4.15"
    Public LX As Integer = 20
    Public LY As Integer = 20
    Public UserName As String
    Public CompName As String
    Public DomainName As String
    Public PrintDate As Date
    Public DepartID As String
    Public Lorsanor_Flag As Integer
    Public Nsg_Flag As Integer
    ''' <summary>
    ''' Numeric format patterns with zero to four decimal places. With Format2, a value of 3.14159
    ''' prints as "3.14" and 2 prints as "2.00", because each 0 placeholder forces a digit.
    ''' </summary>
    Public Format0 As String = "0"
    Public Format1 As String = "0.0"
    Public Format2 As String = "0.00"
    Public Format3 As String = "0.000"
    Public Format4 As String = "0.0000"

    ''' <summary>
    ''' Visual Basic array bounds are upper indices, not counts, so a declaration such as (4, 4)
    ''' gives indices 0 to 4 in both dimensions, 25 elements in all. Every fixed-size array in this
    ''' class follows that rule.
    ''' </summary>
    Public Calc_Flag(4, 4) As Integer
    Public tempo_Calc_Flag(4, 4) As Integer
    Public glass_chk(4, 4) As Integer
    Public kaisuu_count(4) As Integer
    Public max_kaisou As Integer
    ''' <summary>
    ''' The middle bound of 99 gives 100 slots (0 to 99) in that position. It is the same second
    ''' bound used by ReqThick, ReqArea, AvailJudge and KyoyoKajyu_wall below, so an index set valid
    ''' for one of them fits the others.
    ''' </summary>
    Public Sekkei_Fuuatsu(4, 99, 2) As Integer
    Public kaisuu_No As Integer
    Public G_G_gap(5, 5, 5) As Single
    Public Num_glass(4, 4) As Single
    Public TIG_Flag(4, 4) As Integer
    Public TIG_Flag2 As Integer
    Public S_of_TIG As Single
    Public TIG_iin As Integer
    Public TIG_S_err_flag As Integer
    Public WallGlsH_Flag As Boolean
    Public LoadDataFlag As Integer
    Public LoadData_NG_Flag As Integer
    Public gapFlag(4, 4) As Integer
    Public SpaciaFlag(4, 4) As Integer
    Public Spacia_ami_Flag(4, 4) As Integer
    Public Set_Wind_Flag As Integer
    Public Set_V0_Flag As Integer
    Public Set_Sai_Flag As Integer
    Public Set_gH_Flag As Integer
    Public Sai_No_d As Integer
    Public Ls_d As Single
    Public SekiSetu_cal As Single
    Public G_mass(4, 1) As Single
    Public dispW_G_mass(4, 1) As Single
    Public G_mass_reqTop(4, 5, 2, 3) As Single
    Public dispW_G_mass_reqTop(4, 5, 2, 3) As Single
    ''' <summary>
    ''' CalThickTopFlag has an upper bound of 0 in its second position, so only index 0 exists
    ''' there; any other value in that position raises IndexOutOfRangeException.
    ''' </summary>
    Public CalThickFlag(4, 99, 4, 5) As Integer
    Public CalThickTopFlag(4, 0, 4, 5, 2) As Integer
    Public ReqThick_Top(4, 5, 2, 3) As Single
    Public ReqThick(4, 99, 4, 5, 5) As Single
    Public ReqThick_KaJyu_KY(4, 99, 4, 5, 5) As Single
    Public ReqArea(4, 99, 4, 5) As Single
    Public ReqArea_KaJyu(5) As Single
    Public AvailJudge(4, 99, 4, 5) As String
    Public KyoyoKajyu_wall(4, 99, 4, 5) As Single
    ''' <summary>
    ''' Arrays with a first bound of 2500 have 2501 rows (0 to 2500). Their trailing bounds often
    ''' repeat those of a calculation array above; for example, dispW_KyoyoKajyu_wall(2500, 5) ends
    ''' in the same 5 as KyoyoKajyu_wall(4, 99, 4, 5).
    ''' </summary>
    Public dispW_KyoyoKajyu_wall(2500, 5) As Single
    Public disp_Num_glass(2500) As Integer
    Public disp_G_G_gap(5, 5, 4) As String
    Public dispW_G_G_gap(2500, 4) As String
    Public dispW_G_G_gapL(2500, 4) As String
    Public disp_G_name(4, 4, 5) As String
    Public disp_G_name2(4, 4, 5, 2) As String
    Public disp_G_NomThick(4, 4, 5) As Single
    Public disp_EPG_type(4, 4) As String
    Public dispW_G_name(2500, 5) As String
    Public dispW_G_name2(2500, 5, 1) As String
    Public dispW_G_NomThick(2500, 5) As String
    Public dispW_EPG_type(2500) As String
    Public dispW_K_G_Rib_T(2500) As Single
    Public dispW_Grnd_GlsTop_h(2500) As Single
    Public dispW_kaisuu(2500) As Single
    Public dispW_K_G_size(2500, 2) As String
    Public dispW_K_G_Siji(2500) As String
    Public dispW_ReqThick_Top(5, 5, 2, 3) As Single
    Public dispW_ReqThick_wall(2500, 5, 5) As Single
    Public dispW_ReqThick_KaJyu_KY_wall(2500, 5, 5) As Single
    Public dispW_ReqArea_wall(2500, 5) As String
    Public dispW_AvailJudge_wall(2500, 5) As String
    Public dispW_Sekkei_Fuuatsu(2500, 5) As Single
    Public dispW_DISP_max(2500, 5) As Single
    Public disp_K_G_Thick_No(2500, 5) As Short
    Public G_KindComb_Indx(4, 4, 5) As Integer

    ''' <summary>
    ''' The DPG judgement array carries an extra last dimension of three slots (0 to 2) that the
    ''' EPG/PFG judgement array further down lacks. Its stress arrays end in (1, 2), while the
    ''' EPG/PFG stress arrays end in (1, 1).
    ''' </summary>
    Public AvailJudgeDPG(4, 99, 4, 5, 2) As String
    Public Disp_DPG(4, 99, 4, 5) As Single
    Public Strs_DPG(4, 99, 4, 5, 1, 2) As Single
    Public Disp_KY_DPG(4, 99, 4, 5) As Single
    Public Strs_KY_DPG(4, 99, 4, 5, 1, 2) As Single
    Public dispW_AvailJudgeDPG(2500, 5, 2) As String
    Public dispW_Disp_DPG(2500, 5) As Single
    Public dispW_Strs_DPG(2500, 5, 1, 1) As Single
    Public dispW_Disp_KY_DPG(2500, 5) As Single
    Public dispW_Strs_KY_DPG(2500, 5, 1, 1) As Single

    Public AvailJudgeEPG_PFG(4, 99, 4, 5) As String
    Public Disp_EPG_PFG(4, 99, 4, 5) As Single
    Public Strs_EPG_PFG(4, 99, 4, 5, 1, 1) As Single
    Public Disp_KY_EPG_PFG(4, 99, 4, 5) As Single
    Public Strs_KY_EPG_PFG(4, 99, 4, 5, 1, 1) As Single
    Public dispW_AvailJudgeEPG_PFG(2500, 5) As String
    Public dispW_Disp_EPG_PFG(2500, 5) As Single
    Public dispW_Strs_EPG_PFG(2500, 5, 1, 1) As Single
    Public dispW_Disp_KY_EPG_PFG(2500, 5) As Single
    Public dispW_Strs_KY_EPG_PFG(2500, 5, 1, 1) As Single

    ''' <summary>
    ''' Holds two labels, written in the Load handler at indices 0 and 1.
    ''' </summary>
    Public STFN_Type(1) As String
    Public disp_STFN_Type(4, 4) As String
    Public dispR_STFN_W(2500, 5) As Single
    Public dispR_STFN_Thick(2500) As Single
    Public dispR_STFN_Type(2500) As String
    Public P_S_sd(2, 1, 1) As Single
    Public P_P_sd(1) As Single
    Public P_B_sd(1) As Single
    Public sd_load_Flag As Integer

    ''' <summary>
    ''' Each of these holds two values, at indices 0 and 1.
    ''' </summary>
    Public EpgPfg_sd_Face(1) As Single
    Public EpgPfg_sd_EdgeL_Free(1) As Single
    Public EpgPfg_sd_EdgeS_Free(1) As Single
    Public EpgPfg_sd_EdgeL_Fix(1) As Single
    Public EpgPfg_sd_EdgeS_Fix(1) As Single
    Public EpgPfg_sd_EdgeL_Fix_End(1) As Single
    Public EpgPfg_sd_Disp(1) As Single

    Public DpgEpgPfg_sd_allow_Disp As Single
    Public DPG_sd_hole_strs As Single
    Public DPG_sd_edge_strs As Single
    Public DPG_sd_disp As Single
    Public DPG_sd_alpha As Single
    Public DPG_sd_beta As Single

    Public Bldg_name As String

    ''' <summary>
    ''' Notes indices 0 to 29 are all filled by set_notes. Notes_roof gets only indices 0 and 1
    ''' there, so indices 2 and 3 stay Nothing after that call.
    ''' </summary>
    Public Notes(29) As String
    Public Notes_roof(3) As String
    Public SearchBtnNo As Integer
    Public SearchItem As String
    ''' <summary>
    ''' After Itaatu_Set1 runs, num_G_thick(k) holds the highest filled column of row k in
    ''' G_NomThick and G_CalThick, not the count. Row 0 gets 12 with columns 0 to 12 filled, and row
    ''' 4 gets 0 with only column 0 filled.
    ''' </summary>
    Public num_G_thick(21) As Integer
    Public Flr_GlsTop_h(4) As Single
    Public Grnd_Flr_h(4, 99) As Single
    Public Grnd_GlsTop_h(4, 99) As Single
    Public glass_H_Flag As Integer
    Public title_radio_Flag As Integer
    Public gls_height_Flag As Boolean
    Public V0_set_Flag As Boolean
    Public RepPer_Flag As Boolean
    Public Wind_load_set_Flag As Boolean


    Public disp_pref As String
    Public disp_city As String
    Public sai_dir As Single
    Public sai_dir_y As Single
    Public disp_s_city As String
    Public disp_s_city_No As String
    Public Ken_No_s As Integer
    Public GTopHCheckBoxFlag As Boolean

    Public copy_Calc_Flag As Integer
    ''' <summary>
    ''' The copy_ fields are shaped like the same-named arrays with their leading indices dropped.
    ''' For example, copy_K_G_Size(2) matches the last bound of K_G_Size(4, 4, 2), and
    ''' copy_disp_G_name2(5, 2) matches the last two bounds of disp_G_name2(4, 4, 5, 2).
    ''' </summary>
    Public copy_K_G_Size(2) As Single
    Public copy_K_G_Siji As Short
    Public copy_K_G_Siji_DPG As Short
    Public copy_K_G_Siji_EPG As Short
    Public copy_K_G_Siji_Rib As Short
    Public copy_K_G_Rib_T As Single
    Public copy_disp_STFN_Type As String
    Public copy_K_G_No(5) As Short
    Public copy_K_G_Thick_No(5) As Short
    Public copy_G_G_gap(4) As Single
    Public copy_Tempo_K_G_Air_m(4) As Single
    Public copy_glass_chk As Integer
    Public copy_disp_G_name(5) As String
    Public copy_disp_G_name2(5, 2) As String
    Public copy_disp_G_NomThick(5) As Single
    Public copy_K_G_Size_d(2) As Single
    Public copy_G_SelNomThick As Single
    Public copy_G_SelCalThick As Single
    Public copy_Planar_Num As Short
    Public copy_K_G_Cal_T(1) As Single
    Public copy_disp_EPG_type As String
    Public copy_Num_glass As Single
    Public copy_K_G_kousei As Short
    Public copy_K_G_kousei_m As Integer
    Public copy_SpaciaFlag As Integer
    Public copy_Spacia_ami_Flag As Integer
    Public copy_disp_G_G_gap(4) As String
    Public copy_K_G_Thick(5) As Single
    Public copy_K_G_Air As Single
    Public copy_K_G_Air_m(2) As Single
    Public copy_TIG_Flag As Integer

    ''' <summary>
    ''' Fixed label and layout arrays: Title_Data has 10 slots, Keishou 4, Title_Check 5, TiTle_Xy
    ''' 16 and Title_Font 8.
    ''' </summary>
    Public Title_Data(9) As String
    Public Keishou(3) As String
    Public Title_Check(4) As Short
    Public TiTle_Xy(15) As Single
    Public Title_Font(7) As Single

    Public W_S_Flag As Short
    Public Ken_Cnt As Short
    Public Ken_No As Short
    ''' <summary>
    ''' Arrays declared with empty parentheses are Nothing until a ReDim gives them bounds.
    ''' Ken_Name, Shi_Name and Shi_V0 get theirs in Pref_city_name, Tmono_Name in Bldg_Type,
    ''' Yane_Name in roof_type, and the Epg and Pfg arrays in the Load handler.
    ''' </summary>
    Public Ken_Name() As String
    Public Shi_Cnt As Short
    Public Shi_No As Short
    Public Shi_Cnt_max As Short
    Public Shi_Name() As String
    Public Shi_V0() As Single
    ''' <summary>
    ''' Instance field initializers run in declaration order, so S_Shi_Cnt is already 154 when the
    ''' S_Shi_Name, S_Alph, S_Beta, S_Ganm and S_R arrays below are created. Each of them has 155
    ''' elements, indices 0 to 154, and assigning S_Shi_Cnt later does not resize them.
    ''' </summary>
    Public S_Shi_Cnt As Short = 154
    Public S_Shi_No As Short
    Public S_Shi_NoD As Short
    Public S_Shi_Cnt_max As Short
    Public S_Shi_Name(S_Shi_Cnt) As String
    Public S_Alph(S_Shi_Cnt) As Single
    Public S_Beta(S_Shi_Cnt) As Single
    Public S_Ganm(S_Shi_Cnt) As Single
    Public S_R(S_Shi_Cnt) As Single
    Public Ls As Single  ' DBから読み込む　ｸｫｰﾑｱｯﾌﾟ幅
    Public Rs As Single
    Public Ps_Flag As Short
    Public Ps As Single
    Public S_Dome As Short
    Public S_Oroshi As Short
    Public Ub As Single
    ''' <summary>
    ''' The _DD fields match the Ls, Rs, Ps_Flag, S_Dome and S_Oroshi fields above one for one in
    ''' type, so each value can be copied across without conversion.
    ''' </summary>
    Public Ls_DD As Single
    Public Rs_DD As Single
    Public Ps_Flag_DD As Short
    Public S_Dome_DD As Short
    Public S_Oroshi_DD As Short

    Public Tmono_Cnt As Short
    Public Tmono_Name() As String
    Public Tmono_No As Short
    Public Sodo_Cnt As Integer
    Public Sodo_Name(3) As String
    Public Sodo_No As Short
    Public Sai_Cnt As Short
    Public Sai_No As Short
    ''' <summary>
    ''' Sai and Sai_Name are parallel: Rep_period fills entry i of both together, so the label at
    ''' index i describes the factor at the same index.
    ''' </summary>
    Public Sai(6) As Single
    Public Sai_Name(6) As String
    Public Sai_Cnts As Short
    Public S_Sai_No As Short
    ''' <summary>
    ''' S_Sai pairs two factors per row, with the label in S_Sai_Name at the same row; snow_period
    ''' fills all five rows.
    ''' </summary>
    Public S_Sai(4, 1) As Single
    Public S_Sai_Name(4) As String

    Public Hi As Single
    Public Haba As Single
    Public Haba2 As Single
    Public Bldgasp As Single
    Public RWpeakwflag As Integer
    Public Y_Kei As Single
    Public Zh As Single
    Public V0 As Single
    Public Vel As Single
    Public S_P As Single
    Public H_P As Single
    Public G_P As Single
    Public pC_P(4) As Single
    Public p1_P(4) As Single
    Public nC_P(4) As Single
    Public n1_P(4) As Single
    Public SC_P As Single
    Public S1_P As Single
    Public S2_P As Single
    Public HC_P As Single
    Public H1_P As Single
    Public H2_P As Single

    Public Zb As Single
    Public Zg As Single
    Public Alpha As Single
    Public Cpe As Single
    Public Gpe As Single

    Public S_CpeGpe As Single
    Public H_CpeGpe As Single
    Public G_CpeGpe As Single
    Public Guu As Single
    Public S_CpiGpi As Single
    Public H_CpiGpi As Single
    Public S_CGpeak As Single
    Public H_CGpeak As Single
    Public G_CGpeak As Single
    Public SC_CGpeak As Single
    Public S1_CGpeak As Single
    Public S2_CGpeak As Single
    Public HC_CGpeak As Single
    Public H1_CGpeak As Single
    Public H2_CGpeak As Single
    Public SC_CGpeak_txt As String
    Public S1_CGpeak_txt As String
    Public S2_CGpeak_txt As String
    Public HC_CGpeak_txt As String
    Public H1_CGpeak_txt As String
    Public H2_CGpeak_txt As String
    Public blind_glass_W As Single
    Public blind_glass_H As Single


    Public pGpeak_txt(4) As String
    Public calcnum_glass As Integer
    Public kc(4) As Single
    Public kc_temp As Single
    Public HZb As Single
    Public er As Single
    Public Q0 As Single
    Public Guu2 As Single
    Public Guu1 As Single
    Public Guu3 As Single
    Public G2_CpeGpe As Single
    Public G1_CpeGpe As Single
    Public G3_CpeGpe As Single
    Public G2_CGpeak As Single
    Public G1_CGpeak As Single
    Public G3_CGpeak As Single
    Public G2_P As Single
    Public G1_P As Single
    Public G3_P As Single

    Public Snow_P As Single
    Public D_SekiSetu As Single
    ''' <summary>
    ''' KaJyu, KaJyu_KY and KaHi share the shape (5, 2), so one pair of indices addresses matching
    ''' entries in all three.
    ''' </summary>
    Public KyoYou(2) As Single
    Public KaJyu(5, 2) As Single
    Public KaJyu_KY(5, 2) As Single
    Public KaHi(5, 2) As Short
    Public ItaAtu(5, 1) As Single
    Public MenSeKi() As Single
    Public STFN_W_temp As Single
    Public STFN_W(4, 99, 4, 5) As Single

    Public Yane_Cnt_Max As Short
    Public Yane_No As Short
    Public Yane_Cal As Short
    Public Cal_Yane_No As Short
    Public Yane_Name() As String
    ''' <summary>
    ''' roof_type re-creates Guu_Out with the same bounds (7, 2), which also clears any values
    ''' stored in it before that call.
    ''' </summary>
    Public Guu_Out(7, 2) As Short
    Public Rf As Single
    Public Rd As Single
    Public Rh As Single
    Public Y_const As Single
    Public Y_L As Single
    Public drmax As Single
    Public drmin As Single
    Public dr As Single
    Public s_alfa As Single

    Public SetsndCalc As Integer   ' ｾｯｼｮﾝ開始した時の既存入力データ有無

    Public Cal_Name(2) As String
    Public Siji_Houhou(7) As String
    Public Stifn_Name(1) As String
    Public K_Kaisu_N_Max As Short
    Public K_Shurui_N_Max As Short
    Public K_Hanni(4, 1) As Short
    Public Kaidaka(4) As Single
    Public K_Shurui(4) As Short
    Public K_G_kousei(4, 4) As Short
    Public K_G_kousei_m(4, 4) As Integer
    Public K_G_Siji(5, 5) As Short
    Public K_G_Siji_DPG(5, 5) As Short
    Public K_G_Siji_EPG(5, 5) As Short
    Public K_G_Siji_Rib(5, 5) As Short
    ''' <summary>
    ''' K_G_Size and K_G_Size_d, and likewise K_G_No and K_G_No_d, are pairs of identical shape, so
    ''' values can be copied between them element by element.
    ''' </summary>
    Public K_G_Size(4, 4, 2) As Single
    Public K_G_Size_d(4, 4, 2) As Single
    Public K_G_Thick(5, 5, 5) As Single
    Public K_G_Cal_T(5, 5, 5) As Single
    Public K_G_Rib_T(5, 5) As Single
    Public K_G_Thick_No(5, 5, 5) As Short
    Public K_G_No(5, 5, 5) As Short
    Public K_G_No_d(5, 5, 5) As Short
    ''' <summary>
    ''' These are declared with a rank but no bounds, so they stay Nothing until a ReDim of the same
    ''' rank. A ReDim with a different number of dimensions does not compile.
    ''' </summary>
    Public K_G_Num(,) As Short
    Public K_G_Air(4, 4) As Single
    Public K_G_Air_m(4, 4, 2) As Single
    Public Tempo_K_G_Air_m(4, 4, 4) As Single

    Public K_G_Name(,,) As String
    Public Kaidaka_In_Cnt As Short
    Public Kaidaka_Max As Short
    Public Z_kaidaka(4) As Single
    Public esti_Bldg_height As Single
    Public top_flr As Integer
    Public Gkousei_In() As Short
    Public Kaidaka_Cnt As Short
    Public Kaidaka_No As Short
    Public K_hanni0 As Short
    Public K_hanni1 As Short
    Public Kaidaka0 As Single
    Public K_Shurui0 As Short
    Public Cal_Cnt As Short
    Public Siji_No As Short
    Public Siji_No_d As Short
    Public SHG_DISP(4, 5, 1) As Single
    Public SHG_DISP_max(4, 99, 4, 5) As Single
    Public SHG_PT(5, 1, 2) As Single
    Public SHG_K_PT(5, 1, 2) As Single
    Public SHG_ST(5, 1, 2) As Single
    Public SHG_SYT(5, 1, 2) As Single
    Public SHG_DISPT(5, 1, 2) As Single
    Public SHG_TT(5, 1, 2) As Single
    Public K_G_KahiT(5, 1, 2) As Short
    Public Din(4) As Single
    Public Yane_a_Flag1 As Integer
    Public Yane_a_Flag2 As Integer

    ''' <summary>
    ''' The disp_ and dispW_ SHG arrays share the shape (4, 5, 1, 2), one leading dimension more
    ''' than the SHG_ working arrays (5, 1, 2) above. Each first index can therefore hold one full
    ''' copy of a working array.
    ''' </summary>
    Public disp_SHG_PT(4, 5, 1, 2) As Single
    Public disp_SHG_K_PT(4, 5, 1, 2) As Single
    Public disp_SHG_ST(4, 5, 1, 2) As Single
    Public disp_SHG_SYT(4, 5, 1, 2) As Single
    Public disp_SHG_DISPT(4, 5, 1, 2) As Single
    Public disp_SHG_TT(4, 5, 1, 2) As Single
    Public disp_K_G_KahiT(4, 5, 1, 2) As String

    Public dispW_SHG_PT(4, 5, 1, 2) As Single
    Public dispW_SHG_K_PT(4, 5, 1, 2) As Single
    Public dispW_SHG_ST(4, 5, 1, 2) As Single
    Public dispW_SHG_SYT(4, 5, 1, 2) As Single
    Public dispW_SHG_DISPT(4, 5, 1, 2) As Single
    Public dispW_SHG_TT(4, 5, 1, 2) As Single
    Public dispW_K_G_KahiT(4, 5, 1, 2) As String

    Public Awase_Ita(3) As Single
    Public Awase_Ita_mass(3) As Single
    Public tempo_Awase_Ita(3) As Single
    Public Cal_No As Short
    Public Cal_No_d As Short
    Public SHG_PP(4) As Single
    Public disp_SHG_PP(4, 4) As Single
    Public SHG_Cpe(4) As Single
    Public SHG_Gpe(4) As Single
    Public SHG_CGpi(4) As Single
    Public SHG_Cf(4) As Single
    Public P_Cal_Z(32) As Single
    Public P_Cal_Cnt As Short
    Public G_kousei_Cnt As Short
    Public G_kousei_No As Short
    Public Mituke_A As Single
    Public G_hinshu_Cnt As Short
    ''' <summary>
    ''' G_name and G_name2 have 16 rows (0 to 15), all filled by glass_kind.
    ''' </summary>
    Public G_name(15) As String
    Public G_name2(15, 1) As String
    Public G_name3() As String
    Public Spa_No As Short
    Public Awa_No As Short
    Public Gap_name(3) As String
    Public Gap_count As String
    Public Pw_No As Short
    Public Per_Stress(1, 1) As Single
    Public FL_Per_Stress(1, 1) As Single
    Public K_1(2) As Single
    Public K_2(2) As Single
    Public FL_Kyoyou_Atsumi(2) As Short
    Public Snow_F1 As Single

    Public G_Ita(15) As Single
    ''' <summary>
    ''' Rows of G_NomThick and G_CalThick are glass-kind indices 0 to 21, and columns are thickness
    ''' slots 0 to 15. Itaatu_Set1 fills only rows 0 to 15 and row 21, leaving rows 16 to 20 at
    ''' zero.
    ''' </summary>
    Public G_NomThick(21, 15) As Single
    Public G_CalThick(21, 15) As Single
    Public Cal_Ita(15) As Single
    Public Awa_Ita() As Single
    Public G_Ita_Cnt(21) As Short
    ''' <summary>
    ''' Itaatu_Set0 reads G_No(G_Out_In) as the glass-kind index to load. G_Out_In must therefore be
    ''' 0 to 5, and the chosen entry must be 0 to 15 for any table to be written.
    ''' </summary>
    Public G_No(5) As Short
    Public G_Itaatsu(3) As Single
    Public tempo_G_Itaatsu(5) As Single
    Public tempo_G_Cal_thick(5) As Single
    Public Awase_Cal_T_mass(2) As Single
    Public Awase_Cal_T(2) As Single
    Public G_SelNomThick(2) As Single
    Public G_SelCalThick(2) As Single
    Public G_Out_In As Short
    Public Tani_Flag As Short
    Public G_Tani As Single
    Public G_Tani_Str As Single
    ''' <summary>
    ''' These Double values are set in the Load handler: Pai to pi, and Yng_E, Po, Hiju and G_Tani
    ''' to fixed numbers.
    ''' </summary>
    Public Po As Double
    Public Yng_E As Double
    Public Hiju As Double
    Public Pai As Double
    Public Size_A As Double
    Public Size_B As Double
    Public Disp_Alpha As Single

    Public Str_Beta As Single
    Public SeKiSetu_In As Single
    Public Yane_Flag As Short
    Public Dins2_Flag As Short
    Public Fuuatu_In_Flag As Short
    Public Hosei1_Base As Single
    Public Hosei1 As Single
    Public Hosei2 As Single
    Public Input_No As Short
    Public Cal_Err_Flag As Short

    ''' <summary>
    ''' Plandata groups a nine-element Single array with two Short fields and one Single field.
    ''' VBFixedArray(8) only marks the array's fixed length (indices 0 to 8) for Visual Basic file
    ''' I/O; it does not allocate the array.
    ''' </summary>
    Public Structure Plandata
        <VBFixedArray(8)> Public Ddd() As Single
        Public Ii1 As Short
        Public Dd2 As Single
        Public Ii2 As Short

        ''' <summary>
        ''' Allocates Ddd with nine elements. Until this runs on a Plandata value, Ddd is Nothing,
        ''' and indexing it throws NullReferenceException.
        ''' </summary>
        Public Sub Initialize()
            ReDim Ddd(8)
        End Sub
    End Structure
    Public MaxLoad As Single
    Public In_Data As Single
    ''' <summary>
    ''' Plan is a structure held by value, so Plan.Initialize() must be called on this field itself,
    ''' not on a copy, for its Ddd array to exist.
    ''' </summary>
    Public Plan As Plandata
    Public Plan_Siji_Name(2) As String
    Public Plan_Data_File As String
    Public Plan_Data_File2 As String
    Public Planar_Num As Short
    Public Planar_W As Single
    Public Planar_H As Single
    Public Planar_Q As Single
    Public Planar_Thick As Single
    Public Planar_StrE As Single
    Public Planar_StrH As Single
    Public Planar_Disp As Single
    Public Planar_Area As Short
    Public Planar_Ratio As Short
    Public Plan_G_Num As Short
    Public Cal_Thick(5) As Single
    ''' <summary>
    ''' Alpha_K is a 4 by 3 table filled in the Load handler.
    ''' </summary>
    Public Alpha_K(3, 2) As Single
    Public MaxSize(3, 2, 1) As Single
    Public MinSize As Single
    Public MaxSize2(3, 2, 1) As Single
    Public Planar_Mes(13) As String
    Public Siji_Flag As Short
    Public Plan_d_maxd(5, 2, 1) As Single
    Public Plan_d_max(5, 2) As Single
    Public T_Cal_Max As Short
    Public Plan_G_Ita(5, 1) As Single

    ' Eheip Pfeif Plan data & Type Name
    Public Epg_X_Max As Short ' = 38
    Public Pfg_X_Max As Short ' = 38

    Public Pfg_Nar As Short    ' PFG table data  0-12       
    Public Epg_Nar As Short
    Public Nar_Out As Short
    Public Epg_CalNo As Short ' = 6
    Public Pfg_CalNo As Short ' = 7
    Public Epg_NtH As Short ' = 9
    Public Pfg_NtH As Short ' = 9
    Public Pfg_Nw As Short
    Public Epg_Nw As Short
    Public Pfg_Nlr As Short
    'EXCEL159
    Public Epg_X() As Single   'エッジ位置 Eheipi 
    Public Epg_Ys(,,,) As Single '  (,,,) 　     : Eheipi  t、L　データ -> DB excel181
    Public Epg_Wh(,,,,) As Single
    Public EpgType() As String
    Public EpgTypeNo As Short
    'EXCEL286
    Public Vl(10) As Single
    Public VL_Max(3) As Single
    Public Pfg_X() As Single    ' 'エッジ位置
    Public Pfg_Ys(,,,) As Single '  (,,,)  : pfeif  t、L　データ ->DB excel364
    Public Pfg_Wh(,,,,) As Single '  レヤータイプ

    Public EpgPfg_Data_File As String

    Public SHG_SYT_EP(,,,) As Single 'Calci_No=4 Calc_No=1
    Public SHG_ST_EP(,,,) As Single

    Public Shurui_No As Short    'Shurui_No=0 単板
    Public Set_Data(25) As Object  'Command 1 時にﾌｫｰﾑより、データ取得

    ''' <summary>
    ''' OptSelected_Name receives four labels in set_disp_Name.
    ''' </summary>
    Public OptSelected_No As Short
    Public OptSelected_Name(3) As String

    ''' <summary>
    ''' Builds the designer controls only; every table and constant of this class is filled later,
    ''' in the Load handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Runs once when the form loads and fills the shared tables in a fixed order: user and domain
    ''' checks, numeric constants, label tables, thickness tables, planar values, Epg/Pfg array
    ''' sizes, then fixed coefficients. It ends by showing the Intro dialog modally and closing this
    ''' form once that dialog returns.
    ''' </summary>
    Private Sub WelbeRa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The preset is needed because ChkDomainName only ever writes 0. Without it, a domain
        ' outside that routine's list would leave the flag at its previous value, which for a
        ' fresh Integer field is 0.
        Lorsanor_Flag = 2
        ChkDomainName()
        If Lorsanor_Flag = 1 Then
            If System.IO.File.Exists("Lorsanor_Code.dat") Then
                BiMacAddRead.Get_Mac_Address()
                BiMacAddRead.Mac_Address_Check()
            Else
                Lorsanor_Flag = 2
            End If
        End If

        GetUserName()
        ' Both flags are 2 from this point on, whatever the domain check produced.
        Lorsanor_Flag = 2
        Nsg_Flag = 2
        Bldg_name = ""
        ' Atan(1) is pi/4, so multiplying by 4 gives pi as a Double, about 3.14159265358979.
        Pai = System.Math.Atan(1.0#) * 4
        ' 10 ^ 10 is evaluated as a Double, so the product stored is 71,600,000,000.
        Yng_E = 7.16 * 10 ^ 10   'ガラスのヤング係数
        Po = 0.23
        Hiju = 2.5
        ' 9.80665 is standard gravity; multiplying by 10000 gives G_Tani_Str = 98066.5.
        G_Tani = 9.80665
        G_Tani_Str = G_Tani * 10000

        ' The routines of this class called here each fill separate arrays and read none of the
        ' others, so their order relative to one another does not change what they store.
        Call Pref_city_name()
        '--------------  計算に使用する建築物情報 --------------- 
        Call Bldg_Type()
        Call Ground_rough()
        Call Rep_period()
        Call glass_kind()
        Call gap_kind()

        Call roof_type()
        Call St_snow.S_Chiiki_Set()
        Call snow_period()
        Call set_disp_Name()
        Call set_notes()

        ' The three data files are checked, and their names stored, only when Lorsanor_Flag is 0
        ' at this point. A missing file shows a message and asks the form to close, and the
        ' following checks still run because Close does not leave the method.
        If Lorsanor_Flag = 0 Then
            Dim myfile As String = "DG_file1.dat"
            If System.IO.File.Exists(myfile) = False Then
                MessageBox.Show("DG_file1.dat がありません")
                Me.Close()
            End If
            myfile = "DG_file2.dat"
            If System.IO.File.Exists(myfile) = False Then
                MessageBox.Show("DG_file2.dat がありません")
                Me.Close()
            End If
            myfile = "Dg_file3.dat"
            If System.IO.File.Exists(myfile) = False Then
                MessageBox.Show("Dg_file3.dat がありません")
                Me.Close()
            End If
            Plan_Data_File = "DG_file1.dat"
            Plan_Data_File2 = "DG_file2.dat"
            EpgPfg_Data_File = "Dg_file3.dat"
        End If
        'EXCEL18-23  
        Call Itaatu_Set1()
        ' Column 0 gets four thicknesses (rows 0 to 3) and column 1 gets six (rows 0 to 5).
        ' Plan_G_Ita(4, 0) and Plan_G_Ita(5, 0) keep the default 0.
        Plan_G_Ita(0, 0) = 10
        Plan_G_Ita(1, 0) = 12
        Plan_G_Ita(2, 0) = 15
        Plan_G_Ita(3, 0) = 19

        Plan_G_Ita(0, 1) = 6
        Plan_G_Ita(1, 1) = 8
        Plan_G_Ita(2, 1) = 10
        Plan_G_Ita(3, 1) = 12
        Plan_G_Ita(4, 1) = 15
        Plan_G_Ita(5, 1) = 19


        ' Three labels at indices 0 to 2, matching the declared bound of Plan_Siji_Name.
        Plan_Siji_Name(0) = "4点"
        Plan_Siji_Name(1) = "6点"
        Plan_Siji_Name(2) = "8点"
        ' ReDim with ssi = 4 gives both arrays the shape (4, 1, 2, 1), that is 5 × 2 × 3 × 2 = 60
        ' zeroed elements each.
        Dim ssi As Integer = 4
        ReDim SHG_SYT_EP(ssi, 1, 2, 1)  'Calci_No=4 Calc_No=1
        ReDim SHG_ST_EP(ssi, 1, 2, 1)
        'EXCEL113
        'EXCEL130

        Epg_X_Max = 38
        ' These values are upper bounds, not lengths, and they must be set before the ReDim
        ' statements below read them. With Epg_Nar = 20, Epg_CalNo = 6 and Epg_X_Max = 38, Epg_Ys
        ' becomes 21 × 7 × 39 × 22 = 126,126 elements.
        Epg_Nar = 20
        EpgTypeNo = 20
        Epg_CalNo = 6
        Epg_NtH = 9
        Epg_Nw = 6
        ' EpgTypeNo + 1 = 21 makes the last dimension run from 0 to 21. That is one slot more than
        ' the 21 type names written below (indices 0 to 20), so EpgType(21) stays Nothing.
        ReDim Epg_X(Epg_X_Max)
        ReDim Epg_Ys(Epg_Nar, Epg_CalNo, Epg_X_Max, EpgTypeNo + 1)
        ReDim Epg_Wh(Epg_Nar, Epg_CalNo, Epg_NtH, Epg_Nw, EpgTypeNo + 1)
        ReDim EpgType(EpgTypeNo + 1)
        EpgType(0) = "A1"
        EpgType(1) = "B1"
        EpgType(2) = "B2"
        EpgType(3) = "C1"
        EpgType(4) = "C2"
        EpgType(5) = "D1"
        EpgType(6) = "D2"
        EpgType(7) = "E5"
        EpgType(8) = "E6"
        EpgType(9) = "E8"
        EpgType(10) = "F5"
        EpgType(11) = "F6"
        EpgType(12) = "F8"
        EpgType(13) = "G1"
        EpgType(14) = "G2"
        EpgType(15) = "H1"
        EpgType(16) = "H2"
        EpgType(17) = "I1"
        EpgType(18) = "I2"
        EpgType(19) = "I3"
        EpgType(20) = "I4"

        ' The Pfg sizes are set just before the ReDim statements that read them. Setting them
        ' afterwards would leave the arrays sized with whatever the fields held earlier, which is
        ' zero on a fresh form.
        Pfg_X_Max = 38
        Pfg_Nar = 13    ' PFG table data  0-12       
        Pfg_CalNo = 7
        Pfg_NtH = 9
        Pfg_Nw = 6
        Pfg_Nlr = 7

        ' Pfg_Ys puts the Pfg_Nlr bound last, while Pfg_Wh puts it second, so code indexing both
        ' arrays must pass that value in different positions.
        ReDim Pfg_X(Pfg_X_Max)
        ReDim Pfg_Ys(Pfg_Nar, Pfg_CalNo, Pfg_X_Max, Pfg_Nlr)
        ReDim Pfg_Wh(Pfg_Nar, Pfg_Nlr, Pfg_CalNo, Pfg_NtH, Pfg_Nw)

        ' This comes after the ReDim statements because a ReDim without Preserve creates fresh
        ' zeroed arrays and would discard anything stored in them earlier.
        If Lorsanor_Flag = 0 Then
            EP_out.EpgPfg_DTREAD()      'EXCEL584
        End If
        ' The two labels fill both slots of STFN_Type.
        STFN_Type(0) = "両側"
        STFN_Type(1) = "片側"
        ' Hosei1 starts from the separately kept Hosei1_Base (0.85), so the base value survives
        ' any later change to Hosei1.
        Hosei1_Base = 0.85
        Hosei1 = Hosei1_Base
        Hosei2 = 1.2
        ' Four rows by three columns. Within each row the values fall from about 1.2 to about
        ' 0.25, and each column falls from row 0 to row 3; column 1, for example, reads 0.8588,
        ' 0.801, 0.7415, 0.6542.
        Alpha_K(0, 0) = 1.2363
        Alpha_K(0, 1) = 0.8588
        Alpha_K(0, 2) = 0.2938
        Alpha_K(1, 0) = 1.2252
        Alpha_K(1, 1) = 0.801
        Alpha_K(1, 2) = 0.275
        Alpha_K(2, 0) = 1.2123
        Alpha_K(2, 1) = 0.7415
        Alpha_K(2, 2) = 0.2625
        Alpha_K(3, 0) = 1.1722
        Alpha_K(3, 1) = 0.6542
        Alpha_K(3, 2) = 0.2401

        ' ShowDialog blocks until the dialog closes; Dispose then frees it, and Close ends this
        ' form. Everything set above is therefore in place before the dialog opens.
        Dim IntroDialog As New Intro()
        IntroDialog.ShowDialog()
        IntroDialog.Dispose()
        Me.Close()
    End Sub

    Private Sub ChkDomainName()

        ' Reads the current Windows user domain name. A match against the fixed list sets
        ' Lorsanor_Flag to 0; no match leaves the flag untouched, so the caller must preset it.
        DomainName = System.Windows.Forms.SystemInformation.UserDomainName
        If DomainName = "LORSANOR" Or DomainName = "ASIA" Or
                DomainName = "EURO" Or DomainName = "NOAM" Or
                DomainName = "NSGAD" Or DomainName = "PELTERA" Or
                DomainName = "SOAM" Then
            Lorsanor_Flag = 0
        End If
    End Sub

    ''' <summary>
    ''' Maps DepartID to three values of Lorsanor_Flag: codes in the first list give 0, codes in the
    ''' second list give 1, and any other value, for example "ZZ9", gives 2. Unlike ChkDomainName,
    ''' every branch writes the flag. Or does not short-circuit, so every comparison in a condition
    ''' is evaluated.
    ''' </summary>
    Private Sub ChkDepartID()

        ' AMシート保存デフォルトON 該当する 会社・部署コードはここに記載する
        ' 関連会社CODE・新DepartID　2015/10追加
        If DepartID = "AQ1" Or DepartID = "AQ2" Or
        DepartID = "AQ3" Or DepartID = "AQ4" Or
        DepartID = "AQ5" Or DepartID = "AQ6" Or
        DepartID = "AM1" Or DepartID = "AM2" Or
        DepartID = "AM3" Or DepartID = "AMB" Or
        DepartID = "AMV" Or DepartID = "AMG" Or
        DepartID = "AMS" Or DepartID = "AMZ" Or
        DepartID = "DGS" Then

            Lorsanor_Flag = 0  'ON　AMシート保存ON
        ElseIf DepartID = "AH1" Or DepartID = "AH0" Or
         DepartID = "AS1" Or DepartID = "AS0" Or DepartID = "AT1" Or
         DepartID = "AT3" Or DepartID = "AT4" Or DepartID = "AT8" Or
         DepartID = "AT0" Or DepartID = "AN0" Or DepartID = "AN1" Or
         DepartID = "AN4" Or DepartID = "AO1" Or DepartID = "AO2" Or
         DepartID = "AO4" Or DepartID = "AO8" Or DepartID = "AO0" Or
         DepartID = "AOA" Or DepartID = "AOB" Or DepartID = "AP0" Or
         DepartID = "AP1" Or DepartID = "BP0" Or DepartID = "BP1" Or
         DepartID = "AK1" Or DepartID = "AK4" Or DepartID = "AK0" Then

            ' AH…AQ1商事　AS・AT・AN・AO・AP・BP…AQ2商事
            Lorsanor_Flag = 1  ' AMシート保存デフォルトON
        Else
            Lorsanor_Flag = 2           ' AMシート保存デフォルトOFF
        End If
    End Sub
    ''' <summary>
    ''' Stores the logged-on user name and the computer name from SystemInformation, with no check
    ''' on either value.
    ''' </summary>
    Private Sub GetUserName()
        UserName = System.Windows.Forms.SystemInformation.UserName
        CompName = System.Windows.Forms.SystemInformation.ComputerName
    End Sub
    ''' <summary>
    ''' Yane_Cnt_Max is set before the ReDim statements that read it. Subtracting 1 turns the count
    ''' of eight roof types into the upper bound 7, so indices 0 to 7 line up with the names written
    ''' below.
    ''' </summary>
    Private Sub roof_type()
        Yane_Cnt_Max = 8
        ReDim Yane_Name(Yane_Cnt_Max - 1)
        ReDim Guu_Out(Yane_Cnt_Max - 1, 2)
        Yane_Name(0) = "切妻屋根"
        Yane_Name(1) = "陸屋根"
        Yane_Name(2) = "片流れ屋根"
        Yane_Name(3) = "のこぎり屋根①"
        Yane_Name(4) = "のこぎり屋根②"
        Yane_Name(5) = "円弧屋根"
        Yane_Name(6) = "独立上家(切妻屋根)"
        Yane_Name(7) = "独立上家(翼型屋根)"
    End Sub

    ''' <summary>
    ''' Sai_Cnts = 5 becomes upper bound 4 for both arrays. Each row stores a period label with two
    ''' factors, and row 0 holds 1.0 in both columns as the base case. Snow_F1 is also set here.
    ''' </summary>
    Private Sub snow_period()
        Sai_Cnts = 5
        ReDim S_Sai_Name(Sai_Cnts - 1)
        ReDim S_Sai(Sai_Cnts - 1, 1)
        S_Sai_Name(0) = "50年"
        S_Sai(0, 0) = 1.0
        S_Sai(0, 1) = 1.0
        S_Sai_Name(1) = "100年"
        S_Sai(1, 0) = 1.1
        S_Sai(1, 1) = 1.13
        S_Sai_Name(2) = "200年"
        S_Sai(2, 0) = 1.2
        S_Sai(2, 1) = 1.27
        S_Sai_Name(3) = "300年"
        S_Sai(3, 0) = 1.26
        S_Sai(3, 1) = 1.34
        S_Sai_Name(4) = "500年"
        S_Sai(4, 0) = 1.33
        S_Sai(4, 1) = 1.44
        Snow_F1 = 0.35
    End Sub

    ''' <summary>
    ''' Ken_Name gets 47 entries, indices 0 to 46, one per label below. Shi_Name and Shi_V0 are
    ''' sized to 93 entries here, but this routine writes no values into them.
    ''' </summary>
    Private Sub Pref_city_name()
        Ken_Cnt = 47
        Shi_Cnt_max = 93
        ReDim Ken_Name(Ken_Cnt - 1)
        ReDim Shi_Name(Shi_Cnt_max - 1)
        ReDim Shi_V0(Shi_Cnt_max - 1)
        Ken_Name(0) = "北海道"
        Ken_Name(1) = "青森県"
        Ken_Name(2) = "岩手県"
        Ken_Name(3) = "秋田県"
        Ken_Name(4) = "山形県"
        Ken_Name(5) = "宮城県"
        Ken_Name(6) = "福島県"
        Ken_Name(7) = "栃木県"
        Ken_Name(8) = "群馬県"
        Ken_Name(9) = "茨城県"
        Ken_Name(10) = "埼玉県"
        Ken_Name(11) = "千葉県"
        Ken_Name(12) = "神奈川県"
        Ken_Name(13) = "東京都"
        Ken_Name(14) = "新潟県"
        Ken_Name(15) = "山梨県"
        Ken_Name(16) = "長野県"
        Ken_Name(17) = "静岡県"
        Ken_Name(18) = "愛知県"
        Ken_Name(19) = "岐阜県"
        Ken_Name(20) = "三重県"
        Ken_Name(21) = "福井県"
        Ken_Name(22) = "富山県"
        Ken_Name(23) = "石川県"
        Ken_Name(24) = "滋賀県"
        Ken_Name(25) = "京都府"
        Ken_Name(26) = "奈良県"
        Ken_Name(27) = "和歌山県"
        Ken_Name(28) = "大阪府"
        Ken_Name(29) = "兵庫県"
        Ken_Name(30) = "鳥取県"
        Ken_Name(31) = "島根県"
        Ken_Name(32) = "岡山県"
        Ken_Name(33) = "広島県"
        Ken_Name(34) = "山口県"
        Ken_Name(35) = "香川県"
        Ken_Name(36) = "愛媛県"
        Ken_Name(37) = "徳島県"
        Ken_Name(38) = "高知県"
        Ken_Name(39) = "福岡県"
        Ken_Name(40) = "佐賀県"
        Ken_Name(41) = "長崎県"
        Ken_Name(42) = "熊本県"
        Ken_Name(43) = "大分県"
        Ken_Name(44) = "宮崎県"
        Ken_Name(45) = "鹿児島県"
        Ken_Name(46) = "沖縄県"
    End Sub
    ''' <summary>
    ''' The count is set first and the ReDim uses count − 1, so indices 0 and 1 hold the two
    ''' building labels.
    ''' </summary>
    Private Sub Bldg_Type()
        Tmono_Cnt = 2
        ReDim Tmono_Name(Tmono_Cnt - 1)
        Tmono_Name(0) = "閉鎖型建物"
        Tmono_Name(1) = "開放型建物"
    End Sub
    ''' <summary>
    ''' Sodo_Cnt = 4 gives upper bound 3, matching the four category labels Ⅰ to Ⅳ. The ReDim
    ''' replaces the array declared with that same bound.
    ''' </summary>
    Private Sub Ground_rough()
        Sodo_Cnt = 4
        ReDim Sodo_Name(Sodo_Cnt - 1)
        Sodo_Name(0) = "Ⅰ（極めて平坦で障害物のない特定地域）"
        Sodo_Name(1) = "Ⅱ（沿岸・田園地帯の一部、極めて平坦で障害物の散在する特定地域）"
        Sodo_Name(2) = "Ⅲ（Ⅰ、Ⅱ、Ⅳ以外の一般地）"
        Sodo_Name(3) = "Ⅳ（都市化が著しい特定地域）"
    End Sub
    ''' <summary>
    ''' Indices 0 to 4 hold fixed factors rising from 1.0 to 1.25, each paired with the label at the
    ''' same index.
    ''' </summary>
    Private Sub Rep_period()
        Sai_Cnt = 7
        ReDim Sai_Name(Sai_Cnt - 1)
        ReDim Sai(Sai_Cnt - 1)
        Sai_Name(0) = " 50年(戸建住宅<告示1454号の基準風速>）"
        Sai(0) = 1.0
        Sai_Name(1) = "100年（一般的な建物<板協推奨基準>）"
        Sai(1) = 1.07
        Sai_Name(2) = "200年（高さ60mを越える建築物<板協推奨基準>）"
        Sai(2) = 1.15
        Sai_Name(3) = "300年（極めて重要な建物）"
        Sai(3) = 1.19
        Sai_Name(4) = "500年（超高層建築物の構造体<告示1461号の設計風速>）"
        Sai(4) = 1.25
        Sai_Name(5) = "官庁施設 分類Ⅱ=告示設計風圧力の1.15倍"
        ' The label cites a pressure ratio, while Sai holds its square root: 1.15 ^ 0.5 ≈ 1.0724
        ' and 1.3 ^ 0.5 ≈ 1.1402. Squaring gives back 1.15 and 1.3, the ratio a quantity gets when
        ' it varies with the square of the factor, as wind pressure does with wind speed.
        Sai(5) = 1.15 ^ 0.5
        Sai_Name(6) = "官庁施設 分類Ⅰ=告示設計風圧力の1.3倍"
        Sai(6) = 1.3 ^ 0.5
    End Sub

    ''' <summary>
    ''' Fills three fixed label sets without ReDim, since their declared bounds already fit: four
    ''' display targets, eight support methods (0 to 7) and three calculation modes.
    ''' </summary>
    Private Sub set_disp_Name()
        OptSelected_Name(0) = "帳壁"
        OptSelected_Name(1) = "屋上目隠し壁"
        OptSelected_Name(2) = "バルコニー手摺"
        OptSelected_Name(3) = "トップライト"
        Siji_Houhou(0) = "4辺支持"
        Siji_Houhou(1) = "3辺支持"
        Siji_Houhou(2) = "2辺支持"
        Siji_Houhou(3) = "DPG"
        Siji_Houhou(4) = "EPG"
        Siji_Houhou(5) = "PFG"
        Siji_Houhou(6) = "ガラスリブ" '2016/04/15 added
        Siji_Houhou(7) = "バックマリオン"            ' 2017/01/27  added

        Cal_Name(0) = "必要板厚計算"
        Cal_Name(1) = "使用可能面積計算"
        Cal_Name(2) = "使用可否判定"

    End Sub

    ''' <summary>
    ''' Texts are stored at fixed indices 0 to 29. Several indices hold alternative wordings on one
    ''' topic (4 to 8 on strength judgement, 14 and 15 on judgement symbols), so a reader of Notes
    ''' chooses among them by index.
    ''' </summary>
    Private Sub set_notes()

        ' Notes(0) holds the second half of the sentence begun in Notes(1). Output that prints
        ' index 1 and then index 0 keeps the sentence in order.
        Notes(1) = "・本計算は平成12年建設省告示第1458号及びこれに関する板硝子協会推奨基準をもとに，「実務者のための建築物外装材耐風設計マニュアル」（日本建築学会）"
        Notes(0) = "　に記載されているピーク風力係数を用いています。"
        Notes(2) = "・風圧荷重計算は，平成12年建設省告示第1458号によります。"
        Notes(3) = "・正圧の短期設計荷重：風圧荷重+自重+積雪荷重×0.35，正圧の長期設計荷重：積雪荷重+自重，負圧の短期設計荷重：風圧荷重－自重"
        Notes(4) = "・ガラス強度の判定は，平成12年建設省告示1458号によります。"
        Notes(5) = "・ガラス強度の判定は，許容応力度法によります。"
        Notes(6) = "・ガラス強度の判定は，正圧の場合は4辺支持として平成12年建設省告示1458号，負圧の場合はガラス幅を支持辺とする二辺支持として許容応力度法によります。"
        Notes(7) = "・ガラス強度の判定は，面ガラスの場合平成12年建設省告示1458号によります。"
        Notes(8) = "・4辺支持の場合は面部許容応力と比較し，3辺，2辺支持の場合はエッジ部許容応力と比較しています。"
        Notes(9) = "・平成12年建設省告示1458号に規定されていないガラス品種では，当社実験値などに基づいて品種別係数を設定しています。"
        Notes(10) = "・計算結果の判定にたわみは用いていません。"
        Notes(11) = "・PFG金物は，ガラスコーナーに長辺に沿って取り付きます。"
        Notes(12) = "・応力の（）内の数値は許容値を示します。たわみの場合はガラス短辺長さの1/50を最大値の目安としています。"
        Notes(13) = "・計算によって求められた板厚は太字で示します。板厚に××が表示された場合は求められなかったことを示します。"
        Notes(14) = "・判定の記号　○：応力が許容値以下，×：NG 応力が許容値を超えている。"
        Notes(15) = "・判定の記号　○：応力が許容値以下且つたわみが小さい，△：応力は許容値以下であるがたわみが大きい，×：NG 応力が許容値を超えている。"
        Notes(16) = "・*1　特殊受注申請が必要な場合があります。   *2　同時割れを起こす可能性があります。"
        Notes(17) = "・万が一，ガラスが破損した場合の貫通防止と破片脱落防止のために，合わせガラスのご使用を推奨します。"
        Notes(18) = "・ここでは衝撃荷重，集中荷重および熱応力などを検討していません。別途ご検討ください。"
        Notes(19) = "・ガラス寸法の検討には受注制限がある場合もございますので，お問い合わせください。"
        Notes(20) = "・出力結果は屋上の手摺や目隠し壁，および広告板等には使用できません。"
        Notes(21) = "・建物の高さが50mを超える場合は参考値となりますので，結果の採用について設計者の判断が必要です。"
        Notes(22) = "・耐火構造の屋根では，平成12年建設省告示第1399号第5の三より，網入りガラスを使用するように定められています。"
        Notes(23) = "・製品の使用に際しては，必ず熱割れ検討を実施願います。"
        Notes(24) = "・万が一，ガラスが破損した場合の破片の脱落を防止するために，室内側には合わせガラスをご使用ください。"
        Notes(25) = "・製品の使用に際しては，耐風圧荷重，耐積雪荷重以外に検討すべき事項がある場合がありますので，ご注意ください。"
        Notes(26) = "・応力の（）内の数値は許容値を示します。"   '2/21/2014
        Notes(27) = "・面ガラスとリブガラスの接着幅の計算方法は当社ガラス建材総合カタログ（技術資料編）を参考に別途検討ください。"   '2/21/2014
        Notes(28) = "・リブガラスの小口に磨きや粗ずりなど研磨加工を行う場合は、リブガラス幅の最小値を210ミリとしてください。"   '2/21/2014
        Notes(29) = "・DPG, EPG, PFGの強度計算に際しては，安全のため，ガラス厚みは製品の厚みの許容差を考慮した厚みで計算しています。"

        ' Only the first two roof notes are written, so indices 2 and 3 of Notes_roof stay
        ' Nothing.
        Notes_roof(0) = "（※ 傾斜が10度以下のときは、片流れ屋根の条件で解析）"
        Notes_roof(1) = "（※ 傾斜が10度以下のときは、稜線の隅角部ははくなります）"
    End Sub

    ''' <summary>
    ''' Returns a reduced thickness that is linear in Th: 0.866 × Th minus an offset chosen by Flag.
    ''' For Th = 10, Flag 0 gives 8.392, Flag 1 gives 8.6332 and Flag 2 gives 8.659732; any other
    ''' Flag returns Th unchanged. Both parameters are ByRef but only read, so the caller's
    ''' variables are not modified.
    ''' </summary>
    Public Function Lami_Thick(ByRef Th As Single, ByRef Flag As Short) As Single
        Lami_Thick = Th
        Select Case Flag
            Case 0        ' 0: 加工5またはSG 
                Lami_Thick = 0.866 * Th - 0.268
            Case 1        ' 1: 3SG
                Lami_Thick = 0.866 * Th - 0.0268
            Case 2        ' 2: 2SG
                Lami_Thick = 0.866 * Th - 0.000268
        End Select
    End Function

    ''' <summary>
    ''' A public entry point that forwards to Itaatu_Set1, which fills the thickness tables for
    ''' every kind at once.
    ''' </summary>
    Public Sub Itaatu_Set()
        Call Itaatu_Set1()
    End Sub
    ''' <summary>
    ''' Loads the thickness list of one glass kind, chosen by G_No(G_Out_In), into the shared
    ''' one-dimensional arrays G_Ita and Cal_Ita. Each listed thickness in G_Ita is paired with a KC
    ''' value at the same index in Cal_Ita, and a count for that kind is recorded in G_Ita_Cnt.
    ''' </summary>
    Public Sub Itaatu_Set0()
        Dim ss As Short
        Dim KC022 As Single     '06,16/07/2011 THIKNESS
        Dim KC030 As Single     '06,16/07/2011 THIKNESS
        Dim KC060 As Single     '06,16/07/2011 THIKNESS
        Dim KC065 As Single     '06,16/07/2011 THIKNESS
        Dim KC070 As Single     '06,16/07/2011 THIKNESS
        Dim KC080 As Single     '06,16/07/2011 THIKNESS
        Dim KC090 As Single     '06,16/07/2011 THIKNESS
        Dim KC100 As Single     '06,16/07/2011 THIKNESS
        Dim KC120 As Single     '06,16/07/2011 THIKNESS
        Dim KC150 As Single     '06,16/07/2011 THIKNESS
        Dim KC190 As Single     '06,16/07/2011 THIKNESS
        Dim KC250 As Single     '06,16/07/2011 THIKNESS
        Dim KC035 As Single     '06,16/07/2011 THIKNESS
        Dim KC045 As Single     '06,16/07/2011 THIKNESS
        Dim KC050 As Single     '06,16/07/2011 THIKNESS
        Dim KC125 As Single     '06,16/07/2011 THIKNESS
        Dim KC55 As Single      '1/31/2012 THIKNESS
        Dim KC65 As Single      '06,16/07/2011 THIKNESS
        Dim KC85 As Single      '1/31/2012 THIKNESS


        KC022 = 1.7
        KC030 = 2.7         ' 2.2  06/17-2011 thickness add R029
        KC060 = 3.7         ' ' 2.2  06/17-2011 thickness add R029
        KC065 = 4.7         ' 2.2  06/17-2011 thickness add R029
        KC070 = 5.7         ' ' 2.2  06/17-2011 thickness add R029
        KC080 = 7.55        ' 06,16/07/2011 THIKNESS
        KC090 = 9.55        ' 06,16/07/2011 THIKNESS
        KC100 = 11.55       ' 06,16/07/2011 THIKNESS
        KC120 = 14.55       ' 06,16/07/2011 THIKNESS
        KC150 = 18.5        ' 06,16/07/2011 THIKNESS
        KC190 = 21.5        ' 06,16/07/2011 THIKNESS
        KC250 = 24.5        ' 06,16/07/2011 THIKNESS
        KC035 = 3.85        ' 06,16/07/2011 THIKNESS
        KC045 = 6.5         ' 06,16/07/2011 THIKNESS
        KC050 = 9.5         ' 06,16/07/2011 THIKNESS
        KC125 = 2.45        ' ' 06,16/07/2011 THIKNESS
        KC55 = 5.1          ' 1/31/2012 THIKNESS
        KC65 = 6.45         ' 1/31/2012 THIKNESS
        KC85 = 7.85         ' 1/31/2012 THIKNESS

        ' ss keeps the kind index so that G_Ita_Cnt is written at the same row the Select Case
        ' picked. Each case overwrites only its leading entries of G_Ita and Cal_Ita; slots beyond
        ' those keep values from an earlier call, so readers must stop at the count. A kind
        ' outside 0 to 15 matches no case and changes nothing.
        ss = G_No(G_Out_In)
        Select Case G_No(G_Out_In)

            Case 0      ' FL_G
                G_Ita_Cnt(ss) = 9
                G_Ita(0) = 3.0
                Cal_Ita(0) = KC030
                G_Ita(1) = 4.0
                Cal_Ita(1) = KC060
                G_Ita(2) = 5.0
                Cal_Ita(2) = KC065
                G_Ita(3) = 6.0
                Cal_Ita(3) = KC070
                G_Ita(4) = 8.0
                Cal_Ita(4) = KC080
                G_Ita(5) = 10.0
                Cal_Ita(5) = KC090
                G_Ita(6) = 12.0
                Cal_Ita(6) = KC100
                G_Ita(7) = 15.0
                Cal_Ita(7) = KC120
                G_Ita(8) = 19.0
                Cal_Ita(8) = KC150
            Case 1      ' FT_G
                G_Ita_Cnt(ss) = 4
                G_Ita(0) = 6.0
                Cal_Ita(0) = KC070
                G_Ita(1) = 8.0
                Cal_Ita(1) = KC080
                G_Ita(2) = 10.0
                Cal_Ita(2) = KC090
                G_Ita(3) = 12.0
                Cal_Ita(3) = KC100
            Case 2      ' WG_B
                G_Ita_Cnt(ss) = 8
                G_Ita(0) = 4.0
                Cal_Ita(0) = KC035
                G_Ita(1) = 5.0
                Cal_Ita(1) = KC065
                G_Ita(2) = 6.0
                Cal_Ita(2) = KC070
                G_Ita(3) = 8.0
                Cal_Ita(3) = KC080
                G_Ita(4) = 10.0
                Cal_Ita(4) = KC090
                G_Ita(5) = 12.0
                Cal_Ita(5) = KC100
                G_Ita(6) = 15.0
                Cal_Ita(6) = KC120
                G_Ita(7) = 19.0
                Cal_Ita(7) = KC150
            Case 3      ' WR20_G
                G_Ita_Cnt(ss) = 2
                G_Ita(0) = 6.8
                Cal_Ita(0) = KC045
                G_Ita(1) = 10.0
                Cal_Ita(1) = KC050
            Case 4      ' WR32_G
                G_Ita_Cnt(ss) = 1
                G_Ita(0) = 6.8
                Cal_Ita(0) = KC045
            Case 5      ' WM_G
                G_Ita_Cnt(ss) = 3
                G_Ita(0) = 2.0
                Cal_Ita(0) = KC022
                G_Ita(1) = 4.0
                Cal_Ita(1) = KC060
                G_Ita(2) = 6.0
                Cal_Ita(2) = KC070
            Case 6      ' FL_G_LM
                G_Ita_Cnt(ss) = 7
                G_Ita(0) = 4.0
                Cal_Ita(0) = KC035
                G_Ita(1) = 5.0
                Cal_Ita(1) = KC065
                G_Ita(2) = 6.0
                Cal_Ita(2) = KC070
                G_Ita(3) = 8.0
                Cal_Ita(3) = KC080
                G_Ita(4) = 10.0
                Cal_Ita(4) = KC090
                G_Ita(5) = 12.0
                Cal_Ita(5) = KC100
                G_Ita(6) = 15.0
                Cal_Ita(6) = KC120
            Case 7      ' FT_G_LM
                G_Ita_Cnt(ss) = 4
                G_Ita(0) = 6.0
                Cal_Ita(0) = KC070
                G_Ita(1) = 8.0
                Cal_Ita(1) = KC080
                G_Ita(2) = 10.0
                Cal_Ita(2) = KC090
                G_Ita(3) = 12.0
                Cal_Ita(3) = KC100
            Case 8      ' HS_G
                G_Ita_Cnt(ss) = 4
                G_Ita(0) = 6.0
                Cal_Ita(0) = KC070
                G_Ita(1) = 8.0
                Cal_Ita(1) = KC080
                G_Ita(2) = 10.0
                Cal_Ita(2) = KC090
                G_Ita(3) = 12.0
                Cal_Ita(3) = KC100
            Case 9      ' HS_G_LM
                G_Ita_Cnt(ss) = 7
                G_Ita(0) = 4.0
                Cal_Ita(0) = KC035
                G_Ita(1) = 5.0
                Cal_Ita(1) = KC065
                G_Ita(2) = 6.0
                Cal_Ita(2) = KC070
                G_Ita(3) = 8.0
                Cal_Ita(3) = KC080
                G_Ita(4) = 10.0
                Cal_Ita(4) = KC090
                G_Ita(5) = 12.0
                Cal_Ita(5) = KC100
                G_Ita(6) = 15.0
                Cal_Ita(6) = KC120
            Case 10     ' WP_G_LM
                G_Ita_Cnt(ss) = 6
                G_Ita(0) = 3.0
                Cal_Ita(0) = KC030
                G_Ita(1) = 5.0
                Cal_Ita(1) = KC065
                G_Ita(2) = 6.0
                Cal_Ita(2) = KC070
                G_Ita(3) = 8.0
                Cal_Ita(3) = KC080
                G_Ita(4) = 10.0
                Cal_Ita(4) = KC090
                G_Ita(5) = 12.0
                Cal_Ita(5) = KC100
            Case 11     ' WM_G_LM
                G_Ita_Cnt(ss) = 2
                G_Ita(0) = 6.8
                Cal_Ita(0) = KC045
                G_Ita(1) = 10.0
                Cal_Ita(1) = KC050
            Case 12     ' Planar_G
                G_Ita_Cnt(ss) = 1
                G_Ita(0) = 4.0
                Cal_Ita(0) = KC060
            ' Kind 13 uses 6.5 directly as the paired value instead of a KC constant, so its two
            ' entries are equal.
            Case 13     ' WW_T_A
                G_Ita_Cnt(ss) = 2
                G_Ita(0) = 6.5
                Cal_Ita(0) = 6.5
                G_Ita(1) = 8.0
                Cal_Ita(1) = KC080
            Case 14     ' WG_B1
                G_Ita_Cnt(ss) = 4
                G_Ita(0) = 10.0
                Cal_Ita(0) = KC090
                G_Ita(1) = 12.0
                Cal_Ita(1) = KC100
                G_Ita(2) = 15.0
                Cal_Ita(2) = KC120
                G_Ita(3) = 19.0
                Cal_Ita(3) = KC150
            Case 15     ' WG_B2
                G_Ita_Cnt(ss) = 6
                G_Ita(0) = 6.0
                Cal_Ita(0) = KC070
                G_Ita(1) = 8.0
                Cal_Ita(1) = KC080
                G_Ita(2) = 10.0
                Cal_Ita(2) = KC090
                G_Ita(3) = 12.0
                Cal_Ita(3) = KC100
                G_Ita(4) = 15.0
                Cal_Ita(4) = KC120
                G_Ita(5) = 19.0
                Cal_Ita(5) = KC150
        End Select


    End Sub
    ''' <summary>
    ''' Fills G_NomThick and G_CalThick for every kind row at once, pairing each listed thickness
    ''' with a value built from the KC constants, and stores the highest filled column in
    ''' num_G_thick. Unlike Itaatu_Set0, it does not depend on G_No or G_Out_In.
    ''' </summary>
    Public Sub Itaatu_Set1()
        Dim ss As Short
        Dim KC035 As Single     '06,16/07/2011 THIKNESS
        Dim KC045 As Single     '06,16/07/2011 THIKNESS
        Dim KC050 As Single     '06,16/07/2011 THIKNESS
        Dim KC125 As Single     '06,16/07/2011 THIKNESS

        Dim KC022 As Single     '06,16/07/2011 THIKNESS
        Dim KC030 As Single     '06,16/07/2011 THIKNESS
        Dim KC060 As Single     '06,16/07/2011 THIKNESS
        Dim KC065 As Single     '06,16/07/2011 THIKNESS
        Dim KC070 As Single     '06,16/07/2011 THIKNESS
        Dim KC080 As Single     '06,16/07/2011 THIKNESS
        Dim KC090 As Single     '06,16/07/2011 THIKNESS
        Dim KC100 As Single     '06,16/07/2011 THIKNESS
        Dim KC120 As Single     '06,16/07/2011 THIKNESS
        Dim KC150 As Single     '06,16/07/2011 THIKNESS
        Dim KC190 As Single     '06,16/07/2011 THIKNESS
        Dim KC220 As Single     '06,16/07/2011 THIKNESS
        Dim KC55 As Single      '1/31/2012 THIKNESS
        Dim KC65 As Single      '1/31/2012 THIKNESS
        Dim KC85 As Single      '1/31/2012 THIKNESS


        KC022 = 1.7
        KC030 = 2.7         ' 2.2  06/17-2011 thickness add R029
        KC060 = 3.7         ' ' 2.2  06/17-2011 thickness add R029
        KC065 = 4.7         ' 2.2  06/17-2011 thickness add R029
        KC070 = 5.7         ' ' 2.2  06/17-2011 thickness add R029
        KC080 = 7.55        ' 06,16/07/2011 THIKNESS
        KC090 = 9.55        ' 06,16/07/2011 THIKNESS
        KC100 = 11.55       ' 06,16/07/2011 THIKNESS
        KC120 = 14.55       ' 06,16/07/2011 THIKNESS
        KC150 = 18.5        ' 06,16/07/2011 THIKNESS
        KC190 = 21.5        ' 06,16/07/2011 THIKNESS
        KC220 = 24.5        ' 06,16/07/2011 THIKNESS
        KC035 = 3.85        ' 06,16/07/2011 THIKNESS
        KC045 = 6.5         ' 06,16/07/2011 THIKNESS
        KC050 = 9.5         ' 06,16/07/2011 THIKNESS
        KC125 = 2.45        ' ' 06,16/07/2011 THIKNESS
        KC55 = 5.1          ' 1/31/2012 THIKNESS
        KC65 = 6.45         ' 1/31/2012 THIKNESS
        KC85 = 7.85         ' 1/31/2012 THIKNESS


        ' Row 0 has thirteen entries, 2.0 to 25.0 in columns 0 to 12, which is why num_G_thick(0)
        ' is 12.
        ss = 0      ' FL_G
        G_Ita_Cnt(ss) = 11
        num_G_thick(ss) = 12
        G_NomThick(ss, 0) = 2.0
        G_CalThick(ss, 0) = KC022
        G_NomThick(ss, 1) = 2.5
        G_CalThick(ss, 1) = KC125
        G_NomThick(ss, 2) = 3.0
        G_CalThick(ss, 2) = KC030
        G_NomThick(ss, 3) = 4.0
        G_CalThick(ss, 3) = KC060
        G_NomThick(ss, 4) = 5.0
        G_CalThick(ss, 4) = KC065
        G_NomThick(ss, 5) = 6.0
        G_CalThick(ss, 5) = KC070
        G_NomThick(ss, 6) = 8.0
        G_CalThick(ss, 6) = KC080
        G_NomThick(ss, 7) = 10.0
        G_CalThick(ss, 7) = KC090
        G_NomThick(ss, 8) = 12.0
        G_CalThick(ss, 8) = KC100
        G_NomThick(ss, 9) = 15.0
        G_CalThick(ss, 9) = KC120
        G_NomThick(ss, 10) = 19.0
        G_CalThick(ss, 10) = KC150
        G_NomThick(ss, 11) = 22.0
        G_CalThick(ss, 11) = KC190
        G_NomThick(ss, 12) = 25.0
        G_CalThick(ss, 12) = KC220


        ss = 1      ' FT_G
        num_G_thick(ss) = 3
        G_NomThick(ss, 0) = 6.0
        G_CalThick(ss, 0) = KC070
        G_NomThick(ss, 1) = 8.0
        G_CalThick(ss, 1) = KC080
        G_NomThick(ss, 2) = 10.0
        G_CalThick(ss, 2) = KC090
        G_NomThick(ss, 3) = 12.0
        G_CalThick(ss, 3) = KC100


        ss = 2      ' WG_B
        num_G_thick(ss) = 7
        G_NomThick(ss, 0) = 4.0
        G_CalThick(ss, 0) = KC035
        G_NomThick(ss, 1) = 5.0
        G_CalThick(ss, 1) = KC065
        G_NomThick(ss, 2) = 6.0
        G_CalThick(ss, 2) = KC070
        G_NomThick(ss, 3) = 8.0
        G_CalThick(ss, 3) = KC080
        G_NomThick(ss, 4) = 10.0
        G_CalThick(ss, 4) = KC090
        G_NomThick(ss, 5) = 12.0
        G_CalThick(ss, 5) = KC100
        G_NomThick(ss, 6) = 15.0
        G_CalThick(ss, 6) = KC120
        G_NomThick(ss, 7) = 19.0
        G_CalThick(ss, 7) = KC150

        ' Rows 3 and 11 hold two entries each (6.8 and 10.0), so their num_G_thick is 1. Rows 4
        ' and 12 hold a single entry and get 0.
        ss = 3      ' WR20_G
        num_G_thick(ss) = 1
        G_NomThick(ss, 0) = 6.8
        G_CalThick(ss, 0) = KC045
        G_NomThick(ss, 1) = 10.0
        G_CalThick(ss, 1) = KC050

        ss = 4      ' WR32_G
        num_G_thick(ss) = 0
        G_NomThick(ss, 0) = 6.8
        G_CalThick(ss, 0) = KC045

        ss = 5      ' WM_G
        num_G_thick(ss) = 3
        G_NomThick(ss, 0) = 2.0
        G_CalThick(ss, 0) = KC022
        G_NomThick(ss, 1) = 3.0
        G_CalThick(ss, 1) = KC030
        G_NomThick(ss, 2) = 4.0
        G_CalThick(ss, 2) = KC060
        G_NomThick(ss, 3) = 6.0
        G_CalThick(ss, 3) = KC070

        ss = 6      ' FL_G_LM
        num_G_thick(ss) = 6
        G_NomThick(ss, 0) = 4.0
        G_CalThick(ss, 0) = KC035
        G_NomThick(ss, 1) = 5.0
        G_CalThick(ss, 1) = KC065
        G_NomThick(ss, 2) = 6.0
        G_CalThick(ss, 2) = KC070
        G_NomThick(ss, 3) = 8.0
        G_CalThick(ss, 3) = KC080
        G_NomThick(ss, 4) = 10.0
        G_CalThick(ss, 4) = KC090
        G_NomThick(ss, 5) = 12.0
        G_CalThick(ss, 5) = KC100
        G_NomThick(ss, 6) = 15.0
        G_CalThick(ss, 6) = KC120

        ss = 7      ' FT_G_LM
        num_G_thick(ss) = 3
        G_NomThick(ss, 0) = 6.0
        G_CalThick(ss, 0) = KC070
        G_NomThick(ss, 1) = 8.0
        G_CalThick(ss, 1) = KC080
        G_NomThick(ss, 2) = 10.0
        G_CalThick(ss, 2) = KC090
        G_NomThick(ss, 3) = 12.0
        G_CalThick(ss, 3) = KC100

        ss = 8      ' HS_G
        num_G_thick(ss) = 3
        G_NomThick(ss, 0) = 6.0
        G_CalThick(ss, 0) = KC070
        G_NomThick(ss, 1) = 8.0
        G_CalThick(ss, 1) = KC080
        G_NomThick(ss, 2) = 10.0
        G_CalThick(ss, 2) = KC090
        G_NomThick(ss, 3) = 12.0
        G_CalThick(ss, 3) = KC100

        ss = 9      ' HS_G_LM
        num_G_thick(ss) = 7
        G_NomThick(ss, 0) = 4.0
        G_CalThick(ss, 0) = KC035
        G_NomThick(ss, 1) = 5.0
        G_CalThick(ss, 1) = KC065
        G_NomThick(ss, 2) = 6.0
        G_CalThick(ss, 2) = KC070
        G_NomThick(ss, 3) = 8.0
        G_CalThick(ss, 3) = KC080
        G_NomThick(ss, 4) = 10.0
        G_CalThick(ss, 4) = KC090
        G_NomThick(ss, 5) = 12.0
        G_CalThick(ss, 5) = KC100
        G_NomThick(ss, 6) = 15.0
        G_CalThick(ss, 6) = KC120
        G_NomThick(ss, 7) = 19.0
        G_CalThick(ss, 7) = KC150

        ss = 10     ' WP_G_LM
        num_G_thick(ss) = 5
        G_NomThick(ss, 0) = 3.0
        G_CalThick(ss, 0) = KC030
        G_NomThick(ss, 1) = 5.0
        G_CalThick(ss, 1) = KC065
        G_NomThick(ss, 2) = 6.0
        G_CalThick(ss, 2) = KC070
        G_NomThick(ss, 3) = 8.0
        G_CalThick(ss, 3) = KC080
        G_NomThick(ss, 4) = 10.0
        G_CalThick(ss, 4) = KC090
        G_NomThick(ss, 5) = 12.0
        G_CalThick(ss, 5) = KC100

        ss = 11     ' WM_G_LM
        num_G_thick(ss) = 1
        G_NomThick(ss, 0) = 6.8
        G_CalThick(ss, 0) = KC045
        G_NomThick(ss, 1) = 10.0
        G_CalThick(ss, 1) = KC050

        ss = 12     ' Planar_G
        num_G_thick(ss) = 0
        G_NomThick(ss, 0) = 4.0
        G_CalThick(ss, 0) = KC060

        ss = 13     ' WW_T_A
        num_G_thick(ss) = 4
        G_NomThick(ss, 0) = 5.0
        G_CalThick(ss, 0) = KC065
        G_NomThick(ss, 1) = 6.5
        G_CalThick(ss, 1) = 6.5
        G_NomThick(ss, 2) = 8.0
        G_CalThick(ss, 2) = KC080
        G_NomThick(ss, 3) = 10.0
        G_CalThick(ss, 3) = KC090
        G_NomThick(ss, 4) = 12.0
        G_CalThick(ss, 4) = KC100

        ss = 14     ' WG_B1
        num_G_thick(ss) = 3
        G_NomThick(ss, 0) = 10.0
        G_CalThick(ss, 0) = KC090
        G_NomThick(ss, 1) = 12.0
        G_CalThick(ss, 1) = KC100
        G_NomThick(ss, 2) = 15.0
        G_CalThick(ss, 2) = KC120
        G_NomThick(ss, 3) = 19.0
        G_CalThick(ss, 3) = KC150

        ss = 15     ' WG_B2
        num_G_thick(ss) = 5
        G_NomThick(ss, 0) = 6.0
        G_CalThick(ss, 0) = KC070
        G_NomThick(ss, 1) = 8.0
        G_CalThick(ss, 1) = KC080
        G_NomThick(ss, 2) = 10.0
        G_CalThick(ss, 2) = KC090
        G_NomThick(ss, 3) = 12.0
        G_CalThick(ss, 3) = KC100
        G_NomThick(ss, 4) = 15.0
        G_CalThick(ss, 4) = KC120
        G_NomThick(ss, 5) = 19.0
        G_CalThick(ss, 5) = KC150
        ' Row 21 stands apart from kind rows 0 to 15. Each of its paired values is the sum of two
        ' single-sheet KC values plus 0.2: 6.0 gives 2 × 2.7 + 0.2 = 5.6, 8.0 gives 2.7 + 4.7 +
        ' 0.2 = 7.6, and 12.0 gives 2 × 5.7 + 0.2 = 11.6.
        ss = 21              '2016/05/13
        num_G_thick(ss) = 4
        G_NomThick(ss, 0) = 6.0
        G_CalThick(ss, 0) = 2 * KC030 + 0.2
        G_NomThick(ss, 1) = 8.0
        G_CalThick(ss, 1) = KC030 + KC065 + 0.2
        G_NomThick(ss, 2) = 9.8
        G_CalThick(ss, 2) = KC030 + KC045 + 0.2
        G_NomThick(ss, 3) = 10.0
        G_CalThick(ss, 3) = 2 * KC065 + 0.2
        G_NomThick(ss, 4) = 12.0
        G_CalThick(ss, 4) = 2 * KC070 + 0.2

        ' Three fixed values, 8, 12 and 20, for indices 0 to 2.
        FL_Kyoyou_Atsumi(0) = 8
        FL_Kyoyou_Atsumi(1) = 12
        FL_Kyoyou_Atsumi(2) = 20
    End Sub

    ''' <summary>
    ''' Sets the glass-kind label tables. G_name holds one-line labels, and G_name2 holds the same
    ''' labels split over two lines, with the second line empty where one line is enough.
    ''' </summary>
    Private Sub glass_kind()
        Pw_No = 3
        ' 15 equals the highest index written below (0 to 15), not the count of 16 names.
        G_hinshu_Cnt = 15

        G_name(0) = "フロート"
        G_name(1) = "倍強度"
        G_name(2) = "強　化"
        G_name(3) = "網入線磨"
        G_name(4) = "網入線型"
        G_name(5) = "型　板"
        G_name(6) = "色焼付"
        G_name(7) = "セラシルエ HS(WH)"
        G_name(8) = "セラシルエ HS(WH以外)"
        G_name(9) = "セラシルエ強化"
        G_name(10) = "ハイシルエ"
        G_name(11) = "ハイシルエ(網)"
        G_name(12) = "型板強化"
        G_name(13) = "パイロクリア"
        G_name(14) = "プレーナータフ"
        ' Index 15 repeats the label at index 2.
        G_name(15) = "強　化"

        G_name2(0, 0) = "フロート"
        G_name2(0, 1) = ""
        G_name2(1, 0) = "倍強度"
        G_name2(1, 1) = ""
        G_name2(2, 0) = "強　化"
        G_name2(2, 1) = ""
        G_name2(3, 0) = "網入線磨"
        G_name2(3, 1) = ""
        G_name2(4, 0) = "網入線型"
        G_name2(4, 1) = ""
        G_name2(5, 0) = "型　板"
        G_name2(5, 1) = ""
        G_name2(6, 0) = "色焼付"
        G_name2(6, 1) = ""
        G_name2(7, 0) = "セラシルエ"
        G_name2(7, 1) = "  HS(WH)"
        G_name2(8, 0) = "セラシルエ"
        G_name2(8, 1) = "HS(WH以外)"
        G_name2(9, 0) = "セラシルエ"
        G_name2(9, 1) = ""
        G_name2(10, 0) = "ハイシルエ"
        G_name2(10, 1) = ""
        G_name2(11, 0) = "ハイシルエ"
        G_name2(11, 1) = "   (網)"
        G_name2(12, 0) = "型板強化"
        G_name2(12, 1) = ""
        G_name2(13, 0) = "パイロクリア"
        G_name2(13, 1) = ""
        G_name2(14, 0) = "プレーナータフ"
        G_name2(14, 1) = ""
        G_name2(15, 0) = "強　化"
        G_name2(15, 1) = ""

    End Sub

    ''' <summary>
    ''' Gap_count is a String, so the Integer 3 is stored as the text "3" by implicit conversion.
    ''' Gap_name index 0 is empty, and indices 1 to 3 name an interlayer, an air layer and a vacuum
    ''' layer.
    ''' </summary>
    Private Sub gap_kind()
        Gap_count = 3
        Gap_name(0) = ""
        Gap_name(1) = "中間膜"
        Gap_name(2) = "空気層"
        Gap_name(3) = "真空層"
    End Sub

End Class

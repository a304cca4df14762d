Option Strict Off
Module EP_out
   Public Sub EpgPfg_DTREAD()

      Dim Nwe, Nth As Short
      Dim Epg_NWE As Short
      Epg_NWE = WelbeRa.Epg_Nar             ' SET DIMENSION IN SUB READ MODULE'
      Dim Epg_NTH As Short
      ' The type loops start at 0, so EpgTypeNo = 1 reads two types, 0 and 1.
      Epg_NTH = WelbeRa.EpgTypeNo + 1
      Dim Epg_Ncoeff As Short
      Epg_Ncoeff = WelbeRa.Epg_CalNo
      Nwe = WelbeRa.Epg_Nw
      Nth = WelbeRa.Epg_NtH
      WelbeRa.Nar_Out = WelbeRa.Epg_Nar
      ' Binary mode with no record number, so each FileGet continues where the last stopped. Loop
      ' order and bounds below must match the file exactly, or every later value shifts.
      FileOpen(1, WelbeRa.EpgPfg_Data_File, OpenMode.Binary) ' OPEN FILE EPG DATA
      Try
   
' ----------------------------------------------------------------------------------
' SECTION- EPG
' ----------------------------------------------------------------------------------
   
      Dim i, j, k, l, m, n, q As Short
#Region "READ EPG"
      For i = 0 To WelbeRa.Epg_X_Max
         FileGet(1, WelbeRa.Epg_X(i))  ' READ TIMING ARRAY FROM FILE (J)
      Next i
      For j = 0 To Epg_NTH - 1   'TYPE- 0= IN-PHASE, 1= QUADRATURE
         For i = 0 To WelbeRa.Epg_X_Max   'READ AMPLITUDE AT A TIME (K) 
            For k = 1 To Epg_NWE 'READ VARIOUS AREA PARAMETER ARRAY FROM FILE (L)
               For l = 1 To Epg_Ncoeff ' READ VALUES OF COEFF FROM FILE
                  FileGet(1, WelbeRa.Epg_Ys(k, l, i, j))
   
               Next l
   
            Next k
   
         Next i
      
      Next j
      ' The file follows the loop order (type, Nwe, Epg_NWE, Nth, coeff), not the index order of
      ' Epg_Wh.
      For j = 0 To Epg_NTH - 1
         For l = 1 To Nwe
            For k = 1 To Epg_NWE
               For m = 1 To Nth
                  For n = 1 To Epg_Ncoeff
                     FileGet(1, WelbeRa.Epg_Wh(k, n, m, l, j))
                  Next n
               Next m
            Next k
         Next l
      Next j
#End Region
   
   ' ----------------------------------------------------------------------------------
   ' SECTION- PFG
   ' ----------------------------------------------------------------------------------
      
      
      Dim Pfg_Nwe, Pfg_Nw, Pfg_Nth, Nar_Out, Ncoeff_Out As Short
#Region "READ PFG"
      Pfg_Nwe = WelbeRa.Pfg_Nlr
      Pfg_Nw = WelbeRa.Pfg_Nw  ' REGION OF INTEREST
      Pfg_Nth = WelbeRa.Pfg_NtH   ' NO OF DIRECTIONS TYPE IN THETA-SPACE
      Nar_Out = WelbeRa.Pfg_Nar
      Ncoeff_Out = WelbeRa.Pfg_CalNo
      For i = 0 To WelbeRa.Pfg_X_Max
         FileGet(1, WelbeRa.Pfg_X(i)) ' READ CO-ORDINATE PARAMETER ARRAY T(I) FROM FILE AND ASSIGN AS T(J) (IN MEMORY)
      Next i
      ' Region is outermost here, unlike the EPG section where type is outermost.
      For k = 1 To Nar_Out  ' NO OF REGIONS OF ANALYSIS
         For i = 0 To WelbeRa.Pfg_X_Max  ' READ THE VALUES BY MOVING TIME ALONG X-SPACE
            For l = 1 To Pfg_Nwe  ' READ THE Y ARRAY PER TIME OVER ALL LAYERS
               For n = 1 To Ncoeff_Out ' LOOP TO RECALL THE SPECIFIC COEFF VALUES /TIME/LAYER/REGIONS
                  FileGet(1, WelbeRa.Pfg_Ys(k, n, i, l))
               Next n
            Next l
         Next i
      Next k
      ' Mesh point is outermost in the file, but last in the Pfg_Wh index.
      For q = 1 To Pfg_Nw   ' NO OF MESH POINTS ALONG W SPACE
         For k = 1 To Nar_Out   ' NO OF PARAMETER REGIONS ALONG R SPACE
            For m = 1 To Pfg_Nth  ' NO OF POINTS ALONG THE THETA ANGLE (DIRECTIONS/PROP TYPES)
               For l = 1 To Pfg_Nwe  'NO OF LAYERS ALONG Z SPACE
                  For n = 1 To Ncoeff_Out  ' NO OF COEFF WITH CROSS-SECTIONAL AREA (FOR A LAYER OR TIME POINT)
                     FileGet(1, WelbeRa.Pfg_Wh(k, l, n, m, q)) ' FILE IN CALIBRATION VALUES FOR EACH MESH PT. AND COEFF FOR EACH CALIB NO.
                  Next n
               Next l
            Next m
         Next k
      Next q


      ' File 1 is closed below whether or not every read succeeds.
#End Region
      Finally
         FileClose(1)   ' CLOSE FILE PFG (1)
      End Try

   End Sub
End Module

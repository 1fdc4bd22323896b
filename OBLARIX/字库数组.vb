' Defines one public string constant of Chinese characters that the rest of the program can read.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module 字库数组
	
	''' <summary>
	''' Holds both simplified and traditional forms of many of the same characters in a single
	''' string.
	''' </summary>
	Public Const CommonWord As String = "端缸轴承扇柴养驱同步容技术补偿给启械整套接潍玉空皮渗漏损坏料便携荷垂重二三四五六七八九十验原操产品增减链连左右活环阀座移底箱罐装声光网并联结构壳汽管台第应修监辅助节故障智震防槽圈零切柜房部净缆振屏层弹簧卸对架罩站湿执微少更改绝缘主工狀態發電機組開關儀錶報動時試遠帶載擬調預熱輸間準備運穩後敗負斷閘轉換過壓頻無溫編傳計數綫總視歷記錄塊維護軟緊號丟顯內參額條潤繼錯誤閉戶靜複燈鍵範圍從點當標廠渦輪進氣歡潔濾衝頁軸養驅術補償給啓濰滲損壞驗産鏈連環閥裝聲網幷聯結構殼應監輔節櫃淨纜層彈對濕執絕緣"
End Module

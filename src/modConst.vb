Option Strict Off
Option Explicit On
Module modConst

	'Konstanten:
	Public Const SigStellen As Short = 8

	'Felder:
	Public FEinheiten() As String

	Public Sub InitValues()

		' ReDim to 25 gives indices 0 to 25; empty strings mark unit codes without a label.
		ReDim FEinheiten(25)

		FEinheiten(0) = "m3" 'Kubikmeter
		FEinheiten(1) = "m3b" 'Kubikmeter im Basiszustand --> Interne Rechnung ist ebenfalls in m³b !!
		FEinheiten(2) = "m3n" 'Kubikmeter im Normzustand
		FEinheiten(3) = "KWh" 'Kilowattstunden
		FEinheiten(4) = "MWh" 'Megawattstunden
		FEinheiten(5) = "Imp" 'Impuals
		FEinheiten(6) = "MJ" 'Megajoule
		FEinheiten(7) = "Wh" 'WattStunden
		FEinheiten(8) = "dm3" 'dezi Kubikmeter
		FEinheiten(9) = ""
		FEinheiten(10) = ""
		FEinheiten(11) = ""
		FEinheiten(12) = ""
		FEinheiten(13) = ""
		FEinheiten(14) = "-" 'keine Einheit
		FEinheiten(15) = "bar"
		FEinheiten(16) = "°C"
		FEinheiten(17) = "kWh/m3"
		FEinheiten(18) = ""
		FEinheiten(19) = "K"
		FEinheiten(20) = ""
		FEinheiten(21) = ""
		FEinheiten(22) = ""
		FEinheiten(23) = ""
		FEinheiten(24) = ""
		FEinheiten(25) = "-" 'keine Einheit

		'Zeitzonen
		Zeitzoneninit()
	End Sub

	''' <summary>
	''' Fills slots 1 to 25 with hour offsets from UTC; slot 0 is left untouched.
	''' </summary>
	Public Sub Zeitzoneninit()

		'wird zu beginn bestimmt und dient zur konvertierung der zeitzonendaten aus dem finder
		'wird auch so definiert in den mdbs austausch-finder und kommunikations-master bzw. finder

		'obachtung bei zeitumstellung, nicht eindeutig, wie das hier gehandhabt wird

		pZeitzone(1).iZeitverschiebung = 0
		pZeitzone(1).sZeitzonenbezeichnung = "GMT    (UTC + 0h)"
		pZeitzone(2).iZeitverschiebung = 1
		pZeitzone(2).sZeitzonenbezeichnung = "MEZ    (UTC + 1h)"
		pZeitzone(3).iZeitverschiebung = 2
		pZeitzone(3).sZeitzonenbezeichnung = "MESZ (UTC + 2h)"
		pZeitzone(4).iZeitverschiebung = 3
		pZeitzone(4).sZeitzonenbezeichnung = "OEZ    (UTC + 3h)"
		pZeitzone(5).iZeitverschiebung = 4
		pZeitzone(5).sZeitzonenbezeichnung = "OESZ (UTC + 4h)"


		' Indices 6 to 13 continue the eastward offsets: index 6 gives UTC + 5h, index 13 gives
		' UTC + 12h.
		For i As Short = 6 To 13
			pZeitzone(i).iZeitverschiebung = i - 1
			pZeitzone(i).sZeitzonenbezeichnung = "UTC + " & (i - 1) & "h"
		Next

		' Indices 14 to 25 hold westward offsets as i - 26: index 14 gives -12h, index 25 gives
		' -1h.
		For i As Short = 14 To 25
			pZeitzone(i).iZeitverschiebung = i - 26
			pZeitzone(i).sZeitzonenbezeichnung = "UTC - " & (26 - i) & "h"
		Next


	End Sub

End Module

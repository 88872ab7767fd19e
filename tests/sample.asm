; ZendaTia Beispielkonfiguration für die Tests
.include "tn2313def.inc"

.equ Tachopulse=1
.equ Rad=168
.equ ReedDelay=15
.equ Delay_automatic=1
.equ Intervall=333
.equ Hex_Offset=8
.equ RStrecke=5
.equ TStrecke=1
.equ Pumpstoesse=4
.equ NoSignal=40
.equ NotIntervall=8
.equ SleepMode=3
.equ PumpCross=8
.equ WegCross=100
.equ PumpNormal=1
.equ WegRegen=66
.equ RegenDelay=5
.equ PumpRegen=2
.equ PumpTest=50
.equ PumpOnTest=50
.equ PumpOffTest=50
.equ PumpOn=200
.equ PumpOff=200

#define Force_ReedDelay_On (0)
#define Force_ReedDelay_Off (0)
#define Enable_ExtraOelen (1)
#define Add_Rain (1)
#define Cross_SofortPumpen (0)
#define Enable_SpeedProgression (1)
#define Enable_BlinkNotlauf (0)
#define Enable_Notlauf (1)
#define Enable_Notlauf_Dynamisch (0)
#define Enable_LED_Test (1)
#define Enable_BlinkRain_for_Cross (0)
#define Enable_Blink2sek_extRegenLED (1)
#define Enable_Blink15sek_extRegenLED (0)
#define Enable_Blink2sek_CrossLED (0)
#define Enable_Blink15sek_CrossLED (1)
#define CrossMode_Taster (0)

.cseg
.org 0
reset:
	ldi r16, Intervall & 0xFF
	ldi r17, Rad
	ldi r18, Hex_Offset
	rjmp reset

speedprogression:
.db 60, 90
.db 120, 80
.db 150, 70
end_speedprogression:

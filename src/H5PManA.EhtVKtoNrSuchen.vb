' Copies one pair of amounts from shared H5PKonst members into this form's HManABruBetr and
' HManAVStBetr, choosing the pair by the slot number in H5PKonst.HVKtoNr. The one routine here
' reads that number, rejects anything outside 1 to 99, clears both targets, and then overwrites
' them from the B and V members whose two-digit suffix equals the number. The routine takes no
' arguments and returns nothing, so callers must set H5PKonst.HVKtoNr before calling it and then
' read the result from the two form fields. Both targets are plain instance members, so each call
' replaces whatever an earlier call left there.
Partial Friend Class H5PManA
	Inherits System.Windows.Forms.Form
#Region "Public declarations"
#End Region 'Public declarations
#Region "Private declarations"
#End Region 'Private declarations

#Region "Private Sub's and Function's"

	''' <summary>
	''' Works as a fixed lookup table written out as a Select Case. The slot number picks exactly
	''' one B member and one V member of H5PKonst, and those two values become the form's current
	''' pair. Nothing is computed or summed. Each value is copied as it stands.
	''' </summary>
	Private Sub SubManAEhtVKtoNrSuchen()
		' An out-of-range number such as 0, a negative value or 100 leaves the sub before the
		' clearing below, so both form fields keep the values from the previous call rather than
		' becoming zero. VB's Or evaluates both comparisons, which costs nothing here because
		' neither has side effects.
		If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then Exit Sub

		' Clearing happens only after the range check passes. If an in-range number ever matched
		' no Case, the caller would see 0 in both fields instead of a stale pair from an earlier
		' slot.
		HManABruBetr = 0D
		HManAVStBetr = 0D

		' The member suffix is always the slot number padded to two digits. For example, HVKtoNr =
		' 7 selects HEhtManAAbrB07 for HManABruBetr and HEhtManAAbrV07 for HManAVStBetr, and no
		' other Case runs.
		Select Case H5PKonst.HVKtoNr
			' Single-digit slots 1 to 9 use a leading zero in the member name, so slot 1 reads the
			' members ending in 01 and not 1.
			Case 1
				HManABruBetr = H5PKonst.HEhtManAAbrB01
				HManAVStBetr = H5PKonst.HEhtManAAbrV01

			' Every Case has the same shape: the B member goes to HManABruBetr and the V member
			' with the same suffix goes to HManAVStBetr. A Case that mixed suffixes or swapped B
			' and V would silently pair amounts from different slots.
			Case 2
				HManABruBetr = H5PKonst.HEhtManAAbrB02
				HManAVStBetr = H5PKonst.HEhtManAAbrV02

			Case 3
				HManABruBetr = H5PKonst.HEhtManAAbrB03
				HManAVStBetr = H5PKonst.HEhtManAAbrV03

			Case 4
				HManABruBetr = H5PKonst.HEhtManAAbrB04
				HManAVStBetr = H5PKonst.HEhtManAAbrV04

			Case 5
				HManABruBetr = H5PKonst.HEhtManAAbrB05
				HManAVStBetr = H5PKonst.HEhtManAAbrV05

			Case 6
				HManABruBetr = H5PKonst.HEhtManAAbrB06
				HManAVStBetr = H5PKonst.HEhtManAAbrV06

			Case 7
				HManABruBetr = H5PKonst.HEhtManAAbrB07
				HManAVStBetr = H5PKonst.HEhtManAAbrV07

			Case 8
				HManABruBetr = H5PKonst.HEhtManAAbrB08
				HManAVStBetr = H5PKonst.HEhtManAAbrV08

			Case 9
				HManABruBetr = H5PKonst.HEhtManAAbrB09
				HManAVStBetr = H5PKonst.HEhtManAAbrV09

			' Slot 10 is the first Case whose suffix needs no padding. From here to 99, the suffix
			' is the number itself, so HVKtoNr = 10 reads HEhtManAAbrB10 and HEhtManAAbrV10.
			Case 10
				HManABruBetr = H5PKonst.HEhtManAAbrB10
				HManAVStBetr = H5PKonst.HEhtManAAbrV10

			Case 11
				HManABruBetr = H5PKonst.HEhtManAAbrB11
				HManAVStBetr = H5PKonst.HEhtManAAbrV11

			Case 12
				HManABruBetr = H5PKonst.HEhtManAAbrB12
				HManAVStBetr = H5PKonst.HEhtManAAbrV12

			Case 13
				HManABruBetr = H5PKonst.HEhtManAAbrB13
				HManAVStBetr = H5PKonst.HEhtManAAbrV13

			Case 14
				HManABruBetr = H5PKonst.HEhtManAAbrB14
				HManAVStBetr = H5PKonst.HEhtManAAbrV14

			Case 15
				HManABruBetr = H5PKonst.HEhtManAAbrB15
				HManAVStBetr = H5PKonst.HEhtManAAbrV15

			Case 16
				HManABruBetr = H5PKonst.HEhtManAAbrB16
				HManAVStBetr = H5PKonst.HEhtManAAbrV16

			Case 17
				HManABruBetr = H5PKonst.HEhtManAAbrB17
				HManAVStBetr = H5PKonst.HEhtManAAbrV17

			Case 18
				HManABruBetr = H5PKonst.HEhtManAAbrB18
				HManAVStBetr = H5PKonst.HEhtManAAbrV18

			Case 19
				HManABruBetr = H5PKonst.HEhtManAAbrB19
				HManAVStBetr = H5PKonst.HEhtManAAbrV19

			Case 20
				HManABruBetr = H5PKonst.HEhtManAAbrB20
				HManAVStBetr = H5PKonst.HEhtManAAbrV20

			Case 21
				HManABruBetr = H5PKonst.HEhtManAAbrB21
				HManAVStBetr = H5PKonst.HEhtManAAbrV21

			Case 22
				HManABruBetr = H5PKonst.HEhtManAAbrB22
				HManAVStBetr = H5PKonst.HEhtManAAbrV22

			Case 23
				HManABruBetr = H5PKonst.HEhtManAAbrB23
				HManAVStBetr = H5PKonst.HEhtManAAbrV23

			Case 24
				HManABruBetr = H5PKonst.HEhtManAAbrB24
				HManAVStBetr = H5PKonst.HEhtManAAbrV24

			Case 25
				HManABruBetr = H5PKonst.HEhtManAAbrB25
				HManAVStBetr = H5PKonst.HEhtManAAbrV25

			Case 26
				HManABruBetr = H5PKonst.HEhtManAAbrB26
				HManAVStBetr = H5PKonst.HEhtManAAbrV26

			Case 27
				HManABruBetr = H5PKonst.HEhtManAAbrB27
				HManAVStBetr = H5PKonst.HEhtManAAbrV27

			Case 28
				HManABruBetr = H5PKonst.HEhtManAAbrB28
				HManAVStBetr = H5PKonst.HEhtManAAbrV28

			Case 29
				HManABruBetr = H5PKonst.HEhtManAAbrB29
				HManAVStBetr = H5PKonst.HEhtManAAbrV29

			Case 30
				HManABruBetr = H5PKonst.HEhtManAAbrB30
				HManAVStBetr = H5PKonst.HEhtManAAbrV30

			Case 31
				HManABruBetr = H5PKonst.HEhtManAAbrB31
				HManAVStBetr = H5PKonst.HEhtManAAbrV31

			Case 32
				HManABruBetr = H5PKonst.HEhtManAAbrB32
				HManAVStBetr = H5PKonst.HEhtManAAbrV32

			Case 33
				HManABruBetr = H5PKonst.HEhtManAAbrB33
				HManAVStBetr = H5PKonst.HEhtManAAbrV33

			Case 34
				HManABruBetr = H5PKonst.HEhtManAAbrB34
				HManAVStBetr = H5PKonst.HEhtManAAbrV34

			Case 35
				HManABruBetr = H5PKonst.HEhtManAAbrB35
				HManAVStBetr = H5PKonst.HEhtManAAbrV35

			Case 36
				HManABruBetr = H5PKonst.HEhtManAAbrB36
				HManAVStBetr = H5PKonst.HEhtManAAbrV36

			Case 37
				HManABruBetr = H5PKonst.HEhtManAAbrB37
				HManAVStBetr = H5PKonst.HEhtManAAbrV37

			Case 38
				HManABruBetr = H5PKonst.HEhtManAAbrB38
				HManAVStBetr = H5PKonst.HEhtManAAbrV38

			Case 39
				HManABruBetr = H5PKonst.HEhtManAAbrB39
				HManAVStBetr = H5PKonst.HEhtManAAbrV39

			Case 40
				HManABruBetr = H5PKonst.HEhtManAAbrB40
				HManAVStBetr = H5PKonst.HEhtManAAbrV40

			Case 41
				HManABruBetr = H5PKonst.HEhtManAAbrB41
				HManAVStBetr = H5PKonst.HEhtManAAbrV41

			Case 42
				HManABruBetr = H5PKonst.HEhtManAAbrB42
				HManAVStBetr = H5PKonst.HEhtManAAbrV42

			Case 43
				HManABruBetr = H5PKonst.HEhtManAAbrB43
				HManAVStBetr = H5PKonst.HEhtManAAbrV43

			Case 44
				HManABruBetr = H5PKonst.HEhtManAAbrB44
				HManAVStBetr = H5PKonst.HEhtManAAbrV44

			Case 45
				HManABruBetr = H5PKonst.HEhtManAAbrB45
				HManAVStBetr = H5PKonst.HEhtManAAbrV45

			Case 46
				HManABruBetr = H5PKonst.HEhtManAAbrB46
				HManAVStBetr = H5PKonst.HEhtManAAbrV46

			Case 47
				HManABruBetr = H5PKonst.HEhtManAAbrB47
				HManAVStBetr = H5PKonst.HEhtManAAbrV47

			Case 48
				HManABruBetr = H5PKonst.HEhtManAAbrB48
				HManAVStBetr = H5PKonst.HEhtManAAbrV48

			Case 49
				HManABruBetr = H5PKonst.HEhtManAAbrB49
				HManAVStBetr = H5PKonst.HEhtManAAbrV49

			' The Cases run in unbroken order from 1 to 99 with one Case per number. Any number
			' that passes the guard therefore lands in exactly one branch.
			Case 50
				HManABruBetr = H5PKonst.HEhtManAAbrB50
				HManAVStBetr = H5PKonst.HEhtManAAbrV50

			Case 51
				HManABruBetr = H5PKonst.HEhtManAAbrB51
				HManAVStBetr = H5PKonst.HEhtManAAbrV51

			Case 52
				HManABruBetr = H5PKonst.HEhtManAAbrB52
				HManAVStBetr = H5PKonst.HEhtManAAbrV52

			Case 53
				HManABruBetr = H5PKonst.HEhtManAAbrB53
				HManAVStBetr = H5PKonst.HEhtManAAbrV53

			Case 54
				HManABruBetr = H5PKonst.HEhtManAAbrB54
				HManAVStBetr = H5PKonst.HEhtManAAbrV54

			Case 55
				HManABruBetr = H5PKonst.HEhtManAAbrB55
				HManAVStBetr = H5PKonst.HEhtManAAbrV55

			Case 56
				HManABruBetr = H5PKonst.HEhtManAAbrB56
				HManAVStBetr = H5PKonst.HEhtManAAbrV56

			Case 57
				HManABruBetr = H5PKonst.HEhtManAAbrB57
				HManAVStBetr = H5PKonst.HEhtManAAbrV57

			Case 58
				HManABruBetr = H5PKonst.HEhtManAAbrB58
				HManAVStBetr = H5PKonst.HEhtManAAbrV58

			Case 59
				HManABruBetr = H5PKonst.HEhtManAAbrB59
				HManAVStBetr = H5PKonst.HEhtManAAbrV59

			Case 60
				HManABruBetr = H5PKonst.HEhtManAAbrB60
				HManAVStBetr = H5PKonst.HEhtManAAbrV60

			Case 61
				HManABruBetr = H5PKonst.HEhtManAAbrB61
				HManAVStBetr = H5PKonst.HEhtManAAbrV61

			Case 62
				HManABruBetr = H5PKonst.HEhtManAAbrB62
				HManAVStBetr = H5PKonst.HEhtManAAbrV62

			Case 63
				HManABruBetr = H5PKonst.HEhtManAAbrB63
				HManAVStBetr = H5PKonst.HEhtManAAbrV63

			Case 64
				HManABruBetr = H5PKonst.HEhtManAAbrB64
				HManAVStBetr = H5PKonst.HEhtManAAbrV64

			Case 65
				HManABruBetr = H5PKonst.HEhtManAAbrB65
				HManAVStBetr = H5PKonst.HEhtManAAbrV65

			Case 66
				HManABruBetr = H5PKonst.HEhtManAAbrB66
				HManAVStBetr = H5PKonst.HEhtManAAbrV66

			Case 67
				HManABruBetr = H5PKonst.HEhtManAAbrB67
				HManAVStBetr = H5PKonst.HEhtManAAbrV67

			Case 68
				HManABruBetr = H5PKonst.HEhtManAAbrB68
				HManAVStBetr = H5PKonst.HEhtManAAbrV68

			Case 69
				HManABruBetr = H5PKonst.HEhtManAAbrB69
				HManAVStBetr = H5PKonst.HEhtManAAbrV69

			Case 70
				HManABruBetr = H5PKonst.HEhtManAAbrB70
				HManAVStBetr = H5PKonst.HEhtManAAbrV70

			Case 71
				HManABruBetr = H5PKonst.HEhtManAAbrB71
				HManAVStBetr = H5PKonst.HEhtManAAbrV71

			' As in the other Cases, only these two fields change. Neither H5PKonst.HVKtoNr nor
			' any H5PKonst amount is written, so calling the sub twice with the same number gives
			' the same pair.
			Case 72
				HManABruBetr = H5PKonst.HEhtManAAbrB72
				HManAVStBetr = H5PKonst.HEhtManAAbrV72

			Case 73
				HManABruBetr = H5PKonst.HEhtManAAbrB73
				HManAVStBetr = H5PKonst.HEhtManAAbrV73

			Case 74
				HManABruBetr = H5PKonst.HEhtManAAbrB74
				HManAVStBetr = H5PKonst.HEhtManAAbrV74

			Case 75
				HManABruBetr = H5PKonst.HEhtManAAbrB75
				HManAVStBetr = H5PKonst.HEhtManAAbrV75

			Case 76
				HManABruBetr = H5PKonst.HEhtManAAbrB76
				HManAVStBetr = H5PKonst.HEhtManAAbrV76

			Case 77
				HManABruBetr = H5PKonst.HEhtManAAbrB77
				HManAVStBetr = H5PKonst.HEhtManAAbrV77

			Case 78
				HManABruBetr = H5PKonst.HEhtManAAbrB78
				HManAVStBetr = H5PKonst.HEhtManAAbrV78

			Case 79
				HManABruBetr = H5PKonst.HEhtManAAbrB79
				HManAVStBetr = H5PKonst.HEhtManAAbrV79

			Case 80
				HManABruBetr = H5PKonst.HEhtManAAbrB80
				HManAVStBetr = H5PKonst.HEhtManAAbrV80

			Case 81
				HManABruBetr = H5PKonst.HEhtManAAbrB81
				HManAVStBetr = H5PKonst.HEhtManAAbrV81

			Case 82
				HManABruBetr = H5PKonst.HEhtManAAbrB82
				HManAVStBetr = H5PKonst.HEhtManAAbrV82

			Case 83
				HManABruBetr = H5PKonst.HEhtManAAbrB83
				HManAVStBetr = H5PKonst.HEhtManAAbrV83

			Case 84
				HManABruBetr = H5PKonst.HEhtManAAbrB84
				HManAVStBetr = H5PKonst.HEhtManAAbrV84

			Case 85
				HManABruBetr = H5PKonst.HEhtManAAbrB85
				HManAVStBetr = H5PKonst.HEhtManAAbrV85

			Case 86
				HManABruBetr = H5PKonst.HEhtManAAbrB86
				HManAVStBetr = H5PKonst.HEhtManAAbrV86

			Case 87
				HManABruBetr = H5PKonst.HEhtManAAbrB87
				HManAVStBetr = H5PKonst.HEhtManAAbrV87

			Case 88
				HManABruBetr = H5PKonst.HEhtManAAbrB88
				HManAVStBetr = H5PKonst.HEhtManAAbrV88

			Case 89
				HManABruBetr = H5PKonst.HEhtManAAbrB89
				HManAVStBetr = H5PKonst.HEhtManAAbrV89

			Case 90
				HManABruBetr = H5PKonst.HEhtManAAbrB90
				HManAVStBetr = H5PKonst.HEhtManAAbrV90

			Case 91
				HManABruBetr = H5PKonst.HEhtManAAbrB91
				HManAVStBetr = H5PKonst.HEhtManAAbrV91

			Case 92
				HManABruBetr = H5PKonst.HEhtManAAbrB92
				HManAVStBetr = H5PKonst.HEhtManAAbrV92

			Case 93
				HManABruBetr = H5PKonst.HEhtManAAbrB93
				HManAVStBetr = H5PKonst.HEhtManAAbrV93

			Case 94
				HManABruBetr = H5PKonst.HEhtManAAbrB94
				HManAVStBetr = H5PKonst.HEhtManAAbrV94

			Case 95
				HManABruBetr = H5PKonst.HEhtManAAbrB95
				HManAVStBetr = H5PKonst.HEhtManAAbrV95

			Case 96
				HManABruBetr = H5PKonst.HEhtManAAbrB96
				HManAVStBetr = H5PKonst.HEhtManAAbrV96

			Case 97
				HManABruBetr = H5PKonst.HEhtManAAbrB97
				HManAVStBetr = H5PKonst.HEhtManAAbrV97

			Case 98
				HManABruBetr = H5PKonst.HEhtManAAbrB98
				HManAVStBetr = H5PKonst.HEhtManAAbrV98

			' This last Case, 99, matches the upper limit in the guard at the top. Adding a slot
			' 100 would need a wider guard, a new Case and matching B100 and V100 members in
			' H5PKonst, otherwise the guard would reject the number before any lookup happens.
			Case 99
				HManABruBetr = H5PKonst.HEhtManAAbrB99
				HManAVStBetr = H5PKonst.HEhtManAAbrV99

		End Select

	End Sub

#End Region 'Private Sub's and Function's

End Class

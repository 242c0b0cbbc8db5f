Option Strict Off
''' <summary>
''' clsVarGaesan has no fields or methods, only nested record types. Other modules use it through
''' names such as clsVarGaesan.KumakRec, and there is nothing to create an instance of.
''' </summary>
Public Class clsVarGaesan
#Region " 구조체 Structure "
    ''-----------------------------------------------------------------------------21------------------------------------------------------------------------
    ' Checkrec 검사사항 - 기존 하나의 구조체에서4개의 구조체로 분할
    Public Structure CheckRec
        ''' <summary>
        ''' CheckRec collects counts, day totals and check flags for one calculation. Every field is
        ''' Public, because Dim inside a Structure is Public. Numbers start at 0, Booleans at False
        ''' and Strings at Nothing. Assigning New CheckRec clears every field in one step, so one
        ''' left over from the last patient cannot slip through.
        ''' </summary>
        Dim Teday As Integer        '입/퇴원일수 _JaKm(1)
        Dim Teday1 As Integer       '입/퇴원일수 _JaKm(1)
        Dim Wbday As Integer        '외래산정일수 _JaKm(2)
        Dim Wjday As Integer        '외과산정일수 _JaKm(3)
        Dim Nbday As Integer        '내과산정일수 _JaKm(4)
        Dim Wwiday As Integer       '외래재진 산정일수 2001.12.02 추가
        Dim Wwwiday As Integer      '외래연속처방료 안과재진 산정일수 _JaKm(10)
        Dim Piha As Integer         '피하주사 건수 _JaKm(11)
        Dim Jongmaek As Integer     '종맥주사 건수 _JaKm(12)
        Dim Mixer As Integer        '혼합약제 건수 _JaKm(13)
        Dim Su1 As Integer          '수액 100건수 _JaKm(14)
        ''' <summary>
        ''' The daily dose fields (Su1ilto, Su5ilto, Su10ilto) are Double because a dose can be
        ''' fractional. The case counts beside them are Integer and hold whole numbers only.
        ''' </summary>
        Dim Su1ilto As Double       '수액 100 일투여량  _JaKm(22)
        Dim Su5 As Integer          '수액 500건수 _JaKm(16)
        Dim Su5ilto As Double       '수액 500 일투여량  _JaKm(23)
        Dim Su10 As Integer         '수액1000건수 _JaKm(18)
        Dim Su10ilto As Double      '수액1000 건수 _JaKm(24)
        Dim Kita As Integer         '기타주사 건수 _JaKm(20)
        Dim GumsaCont As Integer    '검사건수
        Dim Chto As Integer         '처방횟수
        Dim CherChk As Boolean      '체크체크
        Dim YakpumCk As Double      '약품금액 체크
        Dim WiYn As Boolean         '외래재진체크
        Dim ImChk As Boolean        '88,99처방체크 참 : 거짓 :
        Dim wwKbDay As Integer      '외래연속처방료 일수
        Dim wiKbDay As Integer      '외래재진연속처방료 일수
        Dim wkChto As Integer       '외래약품 처방건수
        Dim wkChto1 As Integer      '약품제외 처방건수
        Dim Jychk As String         '정정시점에 처방이 있는 경우
        Dim Hicnt As Integer        '최고수술검사 건수 - 건수확인을 위해 추가
        Dim Savechto As Integer     '실제처방건수
        Dim Savetoyakilsu As Integer    '총일수
        Dim Nbhaesu As Integer      '내부사용약품 전체일수
        Dim Wihaesu As Integer      '환자가져온약품 전체일수
        Dim Cherhaesu As Integer    '외래진찰료 실제산정일수
        Dim Cherhaesunp As Integer  '외래진찰료 실제산정일수(top)
        'New
        Dim tKumak1 As Double
        Dim tKumak2 As Double
        Dim tKumak3 As Double
        Dim tKumak4 As Double
        Dim tKumak5 As Double
        Dim tKumak6 As Double
        Dim tKumak7 As Double
        Dim tKumak8 As Double
        Dim tKumak9 As Double
        Dim tKumak10 As Double
        Dim tKumak11 As Double
        Dim tKumak12 As Double
        Dim tKumak13 As Double
        Dim tKumak14 As Double
        Dim tKumak15 As Double
        Dim tKumak16 As Double
        Dim tKumak17 As Double
        Dim tKumak18 As Double
        Dim tKumak19 As Double
        Dim tKumak20 As Double

        ''' <summary>
        ''' tDay1 to tDay20 sit beside the twenty tKumak fields above. Nothing in this record ties
        ''' tDayN to tKumakN, so any pairing depends on the code that fills both.
        ''' </summary>
        Dim tDay1 As Integer        ' 산정일
        Dim tDay2 As Integer
        Dim tDay3 As Integer
        Dim tDay4 As Integer
        Dim tDay5 As Integer
        Dim tDay6 As Integer
        Dim tDay7 As Integer
        Dim tDay8 As Integer
        Dim tDay9 As Integer
        Dim tDay10 As Integer
        Dim tDay11 As Integer
        Dim tDay12 As Integer
        Dim tDay13 As Integer
        Dim tDay14 As Integer
        Dim tDay15 As Integer
        Dim tDay16 As Integer
        Dim tDay17 As Integer
        Dim tDay18 As Integer
        Dim tDay19 As Integer
        Dim tDay20 As Integer
    End Structure
    'HKum 체크사항 새로 추가된 구조체
    Public Structure HKumRec
        ''' <summary>
        ''' HKumRec is the element type of JinInsu.HKum. In an array, HKum(i, j).Kumak1 = x writes
        ''' straight into the stored element. Held in a List(Of HKumRec), the same assignment does
        ''' not compile, because the list returns a copy.
        ''' </summary>
        Dim Kumak1 As Double
        Dim Kumak2 As Double
        Dim Kumak3 As Double
        Dim Kumak4 As Double
        Dim Kumak5 As Double
        Dim Kumak6 As Double
        Dim Kumak7 As Double
        Dim Kumak8 As Double
    End Structure
    ''------------------------------------------------ 동작중     06/17 ------------------------------------------------------------------------------------
    'It 의사처방입력
    Public Structure ItRec
        ''' <summary>
        ''' The auto numbers are Doubles. Every whole number up to 9,007,199,254,740,992 is exact.
        ''' Above that, neighbouring numbers can round to the same value, so two rows could carry
        ''' one key.
        ''' </summary>
        Dim itAuto As Double        '자동번호
        Dim chAuto As Double        '오더자동번호
        Dim bshAuto As Double       '바코드순번 Barcode
        Dim Chart As String         '병록번호
        Dim Yuhyung As String       '진료구분
        Dim Ibymd As String         '입원일
        Dim Saup As String          '사업장기호
        Dim Jinchal As String       '진찰구분
        Dim Ibtime As String        '입원시간
        Dim Chungymd As String      '청구년월 : 2002년 07월
        Dim Teymd As String         '퇴원일
        Dim Tetime As String        '퇴원시간
        Dim Chojae As String        '초재진
        Dim Gubun As String         '조회구분
        ''' <summary>
        ''' Toyakilsu is text, while CheckRec.Savetoyakilsu and the day counts are Integer. Under
        ''' Option Strict Off the conversion runs only at run time, and text that is not a number
        ''' throws InvalidCastException. A fraction rounds to the nearest even number, so "7.5"
        ''' gives 8 and "8.5" also gives 8.
        ''' </summary>
        Dim Toyakilsu As String     '총일수
        Dim Byungsil As String      '병실
        Dim Chamoney As String      '치과환자 본인부담연구여부
        Dim Sikdae As String        '식대
        Dim Drgcode As String       '의사코드
        Dim Gongsang As String      '공상
        Dim Gongjae As String       '공재
        Dim Jaboyn As String        '자보
        Dim Bscode As String        '병동코드
        Dim Doload As String        '주돌
        Dim Ibload As String        '입원돌
        Dim Kwamok As String        '과목
        Dim Chamgo As String        '기타사항
        '-------------------------------------------------------------------------------06/17 까지 동작중
        Dim LDRGIlau As Integer     'LDRG일수
        Dim Ibwonilsu As Integer     '입원일수
        Dim Icuilsu As Integer       'icu일수
        Dim Isoilsu As Integer       '입원실과환자실일수
        '---------------------------------------------------------------02/01~ 추가
        Dim DaebulKumak As Double  '대불금액
        Dim Gongdong As String      '작성공동여부
        Dim Jongbl As String        '종별기호
        Dim Sang As String          '상병
        Dim LDRG As String          'LDRG
        Dim LDRGGubun As String     'LDRG구분
        Dim LDRGEnd As String       'LDRG종료일자
        Dim IbYuhyung As String     '입원진료구분
        Dim TeYuhyung As String     '퇴원진료구분
        Dim TeStay As String        '퇴원연장일수
        Dim Ing As String           '상시진행여부
        Dim Np As String            '청구여부
        Dim Group As String         '진료과별구분 1.내과 2.외과
        Dim sangGubun As String     '상병구분
        Dim sangKumak As Double     '상병금액
        Dim It1 As String           '환자 구분 검진 / 환자
        Dim It2 As String           '자동차사고보험 구분(1. 피해자부담금 2.과실( )%
        Dim It3 As String           '상이연금대상자 구분(1. 과세체계 적용 2. 보건복지부 지침 적용)
        Dim It4 As String           '의료보호 대상자구분(1. 정액[ ] 정률[2]%
        Dim It5 As String           '의료급여관리사업 적용여부(적용대상 1.Yes  2.No)
        Dim It6 As String           '암환자(1. 암확인검사비(7만원) 2. 암확인검사비 제외)
        Dim It7 As String           '진료활동기호(25.예방관리-진료)
        Dim It8 As String           '진료활동기호(26.예방관리-상담)
        Dim It9 As String           '진료활동기호(27. 예방관리 종료)
        Dim It10 As String          '건강증진센터 이용자 진료구분(64.건강증진센터 진료 1. Yes 2. No)
        Dim It11 As String
        Dim It12 As String
        Dim It13 As String
        Dim It14 As String
        Dim It15 As String
        Dim It16 As String
        Dim It17 As String
        Dim It18 As String
        Dim It19 As String
        Dim It20 As String
        Dim It21 As String
        Dim It22 As String
        Dim It23 As String
        Dim It24 As String
        Dim It25 As String
        Dim It26 As String
        Dim It27 As String
        Dim It28 As String
        Dim It29 As String
        Dim It30 As String
        ''' <summary>
        ''' A new record holds Nothing here, which equals neither "0" nor "1". Code that reads the
        ''' flag has to decide what a record that was never set means.
        ''' </summary>
        Dim encType As String       '암호화페키지 사용 flag (0, 1)
        Dim birthDay As String      '생년월일
        Dim Sex As String           '성별
        Dim highRisk As String      '고위험 산모
        Dim itEtc1 As String        '기타1
        Dim itEtc2 As String        '기타2
        Dim itEtc3 As String        '기타3
        Dim itEtc4 As String        '기타4
        Dim itEtc5 As String        '기타5
        Dim itEtc6 As String        '기타6
        Dim itEtc7 As String        '기타7
        Dim itEtc8 As String        '기타8
        Dim itEtc9 As String        '기타9
        Dim itEtc10 As String       '기타10
    End Structure
    '---- JC : JC_flag 의 검사항목에 대한 정보
    Public Structure JcRec
        ''' <summary>
        ''' JcRec holds one test entry. Every field is Public and a String field stays Nothing until
        ''' it is assigned, so check for Nothing before calling string methods on it.
        ''' </summary>
        Dim Auto As Double                  '오타 수정 2016/04/26
        Dim jrAuto As Double             '순번 JR 연계
        Dim Saup As String                  '사업자등록번호 
        Dim Weibgu As String                '외내구분 
        Dim Chart As String                 '병록번호 
        Dim Yuhyung As String               '진료형태 
        Dim Jinchal As String               '진찰구분 
        Dim Dd As String                    '소분류 
        Dim Ymd As String                   '입력일자 
        Dim Dup As Integer                  '구분 
        Dim chGubun As String               '처방구분 
        Dim spGubun As String               'SP구분 
        Dim spCode As String                'SP코드 
        Dim ysCode As String                '약 및 물품코드 
        ''' <summary>
        ''' jyDup is a Double, so a quantity can be fractional. Dup above is an Integer and keeps
        ''' only whole numbers.
        ''' </summary>
        Dim jyDup As Double                 '검사항목수량 
        Dim Chamgo As String                '장비개수 
        Dim Username As String              '입력자 
        Dim DC As String                    '삭제 
        Dim inDate As String                '입력일자 
        Dim upDate As String                '수정일자 
        Dim dcDate As String                '삭제일자 
        Dim upUser As String                '수정자 
        Dim dcUser As String                '삭제자 
        Dim inSign As String                '입력서명 
        Dim upSign As String                '수정서명 
        Dim dcSign As String                '삭제서명 
        Dim inCert As String                '입력인증정보 
        Dim upCert As String                '수정인증정보 
        Dim dcCert As String                '삭제인증정보 
        Dim Etc1 As String                  '기타1 
        Dim Etc2 As String                  '기타2 
        Dim Etc3 As String                  '기타3 
        Dim Etc4 As String                  '기타4 
        Dim Etc5 As String                  '기타5 
        Dim Jc1 As String                   '기타6 
        Dim Jc2 As String                   '기타7 
        Dim Jc3 As String                   '기타8 
        Dim Jc4 As String                   '기타9 
        Dim Jc5 As String                   '기타10 
        Dim Jc6 As String                   '기타11 
        Dim Jc7 As String                   '기타12 
        Dim Jc8 As String                   '기타13 
        Dim Jc9 As String                   '기타14 
        Dim Jc10 As String                  '기타15 
    End Structure


    ''' <summary>
    ''' JinInsu holds the per-visit amount set. Its numbers start at 0 and its Strings at Nothing,
    ''' so check Jy and Cherbang before calling string methods on them.
    ''' </summary>
    Public Structure JinInsu
        ''' <summary>
        ''' HKum is Nothing until ReDim sets both bounds. ReDim Preserve can change only the last
        ''' dimension, so growing the first one drops the contents. A copied JinInsu shares this
        ''' array with the original.
        ''' </summary>
        Dim HKum(,) As HKumRec                   '세부금액
        ''' <summary>
        ''' Money amounts are binary Doubles, so 0.1 + 0.2 does not equal 0.3 exactly. Comparing two
        ''' computed amounts with = can fail even when they print the same. Compare after rounding
        ''' to the unit that is billed.
        ''' </summary>
        Dim ChongKumak As Double       '총금액
        Dim BonKumak As Double         '본인부담금액
        Dim ChungKumak As Double
        Dim BigubKumak As Double
        ''' <summary>
        ''' Byte holds only 0 to 255. JrRec.Toyak is an Integer, so copying a value of 300 into this
        ''' field compiles under Option Strict Off but throws OverflowException at run time.
        ''' </summary>
        Dim Toyak As Byte
        Dim Jy As String
        Dim Cherbang As String
        Dim JinchalKumak As Double
        Dim tKumak1 As Double
        Dim tKumak2 As Double
        Dim tKumak3 As Double
        Dim tKumak4 As Double
        Dim tKumak5 As Double
        Dim tKumak6 As Double
        Dim tKumak7 As Double
        Dim tKumak8 As Double
        Dim tKumak9 As Double
        Dim tKumak10 As Double
        Dim tKumak11 As Double
        Dim tKumak12 As Double
        Dim tKumak13 As Double
        Dim tKumak14 As Double
        Dim tKumak15 As Double
        Dim tKumak16 As Double
        Dim tKumak17 As Double
        Dim tKumak18 As Double
        Dim tKumak19 As Double
        Dim tKumak20 As Double

    End Structure

    'JR
    Public Structure JnRec
        ''' <summary>
        ''' The CHAR widths in these comments are not enforced by the record. A longer String is
        ''' stored as it is, and any trimming or padding to the column width has to happen where the
        ''' record is written.
        ''' </summary>
        Dim Saup As String '사업자등록번호                        CHAR (  7 )
        Dim Weibgu As String '외내구분                               CHAR (  1 )
        Dim Chart As String '병록번호                               CHAR (  8 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim Jinchal As String '진찰구분                              CHAR (  1 )

        Dim SaupKiho As String '사업장기호                           CHAR (  8 )                EDITING
        Dim Suname As String '수진자 성명                          CHAR ( 50 )                EDITING
        Dim Jumin As String '수진자 주민번호                        CHAR ( 14 )                EDITING
        Dim Jungno As String '접수 및 증번호                         CHAR ( 20 )                EDITING
        Dim Piboname As String '피보험자 성명                         CHAR ( 50 )                EDITING
        Dim Jongbl As String '종별기호                               CHAR (  8 )                EDITING
        Dim Gongje As String '공존상병                               CHAR (  5 )                EDITING
        Dim Gongsang As String '공상                                 CHAR (  1 )                EDITING
        Dim Username As String '작성자                                CHAR ( 10 )
        Dim Jn1 As String '기타1                                  CHAR ( 10 )
        Dim Jn2 As String '기타2                                  CHAR ( 10 )
        Dim Jn3 As String '기타3                                  CHAR ( 10 )
        Dim Jn4 As String '기타4                                  CHAR ( 10 )
        Dim Jn5 As String '기타5                                  CHAR ( 10 )
        Dim Jn6 As String '기타6                                  CHAR ( 10 )
        Dim Jn7 As String '기타7                                  CHAR ( 10 )
        Dim Jn8 As String '기타8                                  CHAR ( 10 )
        Dim Jn9 As String '기타9                                  CHAR ( 10 )
        Dim Jn10 As String '기타10                                 CHAR ( 10 )
    End Structure

    'JR
    'JrRec - 원무에서 사용
    Public Structure JrRec
        ''' <summary>
        ''' JrRec mixes fixed-width text, numbers of several sizes (Byte, Integer, Long, Double) and
        ''' sign and certificate fields. Check the target type whenever a value moves between JrRec
        ''' and JyRec or JinInsu, because the types differ even where the names match.
        ''' </summary>
        Dim Auto As Double '자동번호
        Dim Saup As String '사업자등록번호                        CHAR (  7 )
        Dim Weibgu As String '외내구분                               CHAR (  1 )
        Dim Chart As String '병록번호                               CHAR (  8 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim Jinchal As String '진찰구분                              CHAR (  1 )
        Dim Dd As String '소분류                                 CHAR (  2 )
        Dim Ymd As String '입력일주                               CHAR (  8 )
        Dim Chojae As String '초재진구분                             CHAR (  1 )
        Dim Yewe As String '예외 적용                              CHAR (  2 )
        Dim Time As String '진료시간                               CHAR (  5 )
        Dim Jy As String '진요양                                 CHAR (  2 )                EDITING
        Dim Gongje As String '공존상병                                     CHAR (  5 )                EDITING
        Dim Gongsang As String '공상                                       CHAR (  1 )                EDITING
        Dim Toyak As Integer  '특정 약품투약가산 1
        Dim Chong As Double '총약가                               FLOAT8
        Dim Bon As Double '본인부담                              INT4                       EDITING
        Dim Chung As Double '청구액                               INT4                       EDITING
        Dim Bigub As Double '비급여                               INT4                       EDITING
        ''' <summary>
        ''' Gyobu is held as a Long, so leading zeros are lost. For example "001234" becomes 1234.
        ''' Any six-character form has to be padded again when the number is turned back into text.
        ''' </summary>
        Dim Gyobu As Long '교부번호                              CHAR (  6 )                EDITING
        ''' <summary>
        ''' Chongto is a Byte, so a total of 0 to 255 days fits. JyRec.Chongto is an Integer and
        ''' teChongto is a Long, so moving 300 from either into this field throws OverflowException
        ''' at run time rather than failing at compile time.
        ''' </summary>
        Dim Chongto As Byte  '총투여일수
        ''' <summary>
        ''' Gigan has the same Byte limit of 0 to 255. A larger count coming from an Integer or Long
        ''' field throws OverflowException.
        ''' </summary>
        Dim Gigan As Byte '약제투여회수                            INT2                       EDITING
        Dim Cherbang As String '처방연번                                                                         EDITING
        Dim ChkTime As String '체크시간                             CHAR (  5 )                EDITING  21-04-29 추가
        Dim Username As String '작성자                               CHAR ( 10 )
        Dim Suname As String '수진자 성명                          CHAR ( 50 )
        Dim Jumin As String '수진자 주민번호                        CHAR ( 14 )
        Dim Sex As String '수진자 성별                            CHAR (  1 )                EDITING  18-10-19
        ''' <summary>
        ''' Age holds whole years as an Integer, while Gaewol keeps months as text. Comparing them
        ''' needs a conversion, which under Option Strict Off happens only at run time.
        ''' </summary>
        Dim Age As Integer '수진자 나이                            INT2                       EDITING  18-10-19
        Dim Gaewol As String '나이 개월                             CHAR (  2 )                EDITING  18-10-19
        Dim SaupKiho As String '사업장기호                           CHAR (  8 )
        Dim Jungno As String '접수 및 증번호                         CHAR ( 20 )
        Dim Piboname As String '피보험자 성명                         CHAR ( 50 )
        Dim Jongbl As String '종별기호                               CHAR (  8 )
        Dim Kwamok As String '과목                                 CHAR (  2 )
        Dim SisulKiho As String '시설기호                              CHAR (  8 )                                                EDITING
        Dim sjHuhyu As String '요양개시일                             CHAR ( 10 )                EDITING
        Dim sjGubun As String '질환군
        Dim Stat As String '순번                                 CHAR (  2 )                EDITING
        Dim Simsa As String '심사조정액                            CHAR ( 20 )                EDITING
        Dim Gongdong As String '공동상병                                      CHAR (  1 )                EDITING
        Dim Caltext As String 'Cal 설명서                          CHAR ( 40 )
        Dim DC As String '삭제                                   CHAR (  2 )
        Dim Vcode As String '전산약주액 처방코드 2001.09.05            CHAR (  13 )                            
        Dim Np As String '청구자료일
        Dim disNumber As String
        Dim teChongto As Long
        Dim inDate As String '입력일자 
        Dim docDate As String '작성일자 
        Dim upDate As String '수정일자 
        Dim dcDate As String '삭제일자 
        Dim docUser As String '작성자 
        Dim upUser As String '수정자 
        Dim dcUser As String '삭제자 
        Dim docSign As String '작성서명 
        Dim inSign As String '입력서명 
        Dim upSign As String '수정서명 
        Dim dcSign As String '삭제서명 
        Dim inCert As String '입력인증정보 
        Dim docCert As String '작성인증정보 
        Dim upCert As String '수정인증정보 
        Dim dcCert As String '삭제인증정보 
        Dim signFile As String '서명파일 
        Dim Etc1 As String                  '기타1 병원코드
        Dim Etc2 As String                  '기타2
        Dim Etc3 As String                  '기타3
        Dim Etc4 As String                  '기타4
        Dim Etc5 As String                  '기타5
        Dim Etc6 As String                  '기타6
        Dim Etc7 As String                  '기타7
        Dim Etc8 As String                  '기타8
        Dim Etc9 As String                  '기타9
        Dim Etc10 As String                 '기타10
        Dim Etc11 As String                  '기타11
        Dim Etc12 As String                  '기타12
        Dim Etc13 As String                  '기타13
        Dim Etc14 As String                  '기타14
        Dim Etc15 As String                  '기타15
        Dim Etc16 As String                  '기타16
        Dim Etc17 As String                  '기타17
        Dim Etc18 As String                  '기타18
        Dim Etc19 As String                  '기타19
        Dim Etc20 As String             '투석횟수(2), 참지않는 준비된 딱지(1)
        Dim Jr1 As String '기타1                                  CHAR ( 10 )
        Dim Jr2 As String '기타2                                  CHAR ( 10 )
        Dim Jr3 As String '기타3                                  CHAR ( 10 )
        Dim Jr4 As String '기타4                                  CHAR ( 10 )
        Dim Jr5 As String '기타5                                  CHAR ( 10 )
        Dim Jr6 As String '기타6                                  CHAR ( 10 )
        Dim Jr7 As String '기타7                                  CHAR ( 10 )
        Dim Jr8 As String '기타8                                  CHAR ( 10 )
        Dim Jr9 As String '기타9                                  CHAR ( 10 )
        Dim Jr10 As String '기타10                                 CHAR ( 10 )
        Dim Jr11 As String '기타11                                 CHAR ( 10 )
        Dim Jr12 As String '기타12                                 CHAR ( 10 )
        Dim Jr13 As String '기타13                                 CHAR ( 10 )
        Dim Jr14 As String '기타14                                 CHAR ( 10 )
        Dim Jr15 As String '기타15                                 CHAR ( 10 )
        Dim Jr16 As String '기타16                                 CHAR ( 10 )
        Dim Jr17 As String '기타17                                 CHAR ( 10 )
        Dim Jr18 As String '기타18                                 CHAR ( 10 )
        Dim Jr19 As String '기타19                                 CHAR ( 10 )
        Dim Jr20 As String '기타20                                 CHAR ( 10 )
        Dim encType As String       '암호화페키지 사용 flag (0, 1)
        Dim birthDay As String      '생년월일
        Dim skCode As String        '상병코드
        Dim skKwamok As String
        Dim bohunGubun As String    '보훈감면 추가 2011/01/05
        Dim jrEtc1 As String    '구분
        Dim jrEtc2 As String    '자동화검사
        Dim jrEtc3 As String    '필름매수
        Dim jrEtc4 As String    '판독비계산
        Dim jrEtc5 As String    '기타2
        Dim jrEtc6 As String    '기타3
        Dim jrEtc7 As String    '기타4
        Dim jrEtc8 As String    '기타5
        Dim jrEtc9 As String    '기타6
        Dim jrEtc10 As String   '기타7
    End Structure


    '----------------------------21-01-19 수정---------------------------------
    'js
    Public Structure JsRec  '수진사항
        ''' <summary>
        ''' JsRec holds one visit detail. Sanghae is free text whose comment gives a 180-character
        ''' column, and nothing here cuts longer input to fit.
        ''' </summary>
        Dim Auto As Double                                              '자동번호
        Dim jrAuto As Double
        Dim Saup As String '사업장기호                           CHAR (  7 )
        Dim Weibgu As String '외내구분                               CHAR (  1 )
        Dim Chart As String '병록번호                               CHAR (  8 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim Jinchal As String '진찰구분                              CHAR (  1 )
        Dim Dd As String '소분류                                 CHAR (  2 )
        Dim Ymd As String '입력일자                               CHAR (  8 )
        ''' <summary>
        ''' Dup is a Long here, while JcRec.Dup and JyRec.Dup are Integer. Copying a value above
        ''' 2,147,483,647 into either of those fields throws OverflowException.
        ''' </summary>
        Dim Dup As Long '구분                                  INT4                       DUPKEY
        Dim Skcode As String '상병코드                              CHAR (  7 )
        Dim Kwamok As String '과목                                 CHAR (  2 )
        Dim Symd As String '시행일자                               CHAR (  8 )
        Dim Sanghae As String '상해원인                              CHAR ( 180 )               EDITING
        Dim SpecialCode As String '특정내역                              CHAR ( 30 )                EDITING
        Dim Result As String '결과                                 CHAR (  3 )                EDITING
        Dim Username As String '작성자                                CHAR ( 10 )
        Dim Part As String             'Part
        Dim DC As String '삭제                                   CHAR (  2 )
        Dim inDate As String '입력일자 
        Dim upDate As String '수정일자 
        Dim dcDate As String '삭제일자 
        Dim upUser As String '수정자 
        Dim dcUser As String '삭제자 
        Dim inSign As String '입력서명 
        Dim upSign As String '수정서명 
        Dim dcSign As String '삭제서명 
        Dim inCert As String '입력인증정보 
        Dim upCert As String '수정인증정보 
        Dim dcCert As String '삭제인증정보 
        Dim Etc1 As String                  '기타1 
        Dim Etc2 As String                  '기타2 
        Dim Etc3 As String                  '기타3 
        Dim Etc4 As String                  '기타4 
        Dim Etc5 As String                  '기타5 
        Dim Etc6 As String                  '기타6 
        Dim Etc7 As String                  '기타7 
        Dim Etc8 As String                  '기타8 
        Dim Etc9 As String                  '기타9 
        Dim Etc10 As String                  '기타10 
        Dim Js1 As String                   '기타1
        Dim Js2 As String                   '기타2
        Dim Js3 As String                   '기타3
        Dim Js4 As String                   '기타4
        Dim Js5 As String                   '기타5
        Dim Js6 As String                   '기타6
        Dim Js7 As String                   '기타7
        Dim Js8 As String                   '기타8
        Dim Js9 As String                   '기타9
        Dim Js10 As String                  '기타10
        Dim skMyung As String   '상병명
        Dim docKind As String   '문서종류
        Dim docMeonheo As String    '교부번호
    End Structure
    '----------------------------------------------------------------------------
    'JY Main처방
    Public Structure JyRec
        ''' <summary>
        ''' JyRec holds one prescription line. Its Auto, oAuto, jrAuto and mcAuto fields are Doubles
        ''' and share the exact-whole-number limit noted on ItRec.
        ''' </summary>
        Dim Auto As Double        '자동번호
        Dim oAuto As Double
        Dim jrAuto As Double
        Dim Saup As String                  '사업자등록번호
        Dim Weibgu As String                  '외내구분
        Dim Chart As String                  '병록번호
        Dim Yuhyung As String                  '진료형태
        Dim Jinchal As String                  '진찰구분
        Dim Dd As String                  '소분류
        Dim Ymd As String                  '입력일자
        Dim Dup As Integer                     '소분류
        Dim mcAuto As Double
        Dim ysCode As String                  '약 및 물품코드
        Dim Myung As String                  '약품이나 수가명  EDIT
        Dim Gu As String                  '약품구분         EDIT
        Dim Wecode As String                  '외한약코드       EDIT
        Dim Danga As Double                      '단가           EDIT
        Dim Jumsu As Double                      '점수           EDIT
        Dim Ilto As Double                      '1일투여량          EDIT
        Dim Haesu As Integer                     '해수
        Dim Chongto As Integer                     '총투여량          EDIT
        Dim Htoyak As Double
        Dim Yongbup As String                  '용법          EDIT
        Dim Simya As String                  '심야          EDIT
        Dim Changeymd As String                  '수진성명변경일자
        Dim Extendcode As String                  '연장약품코드                      EDIT
        Dim Gyobu As Long                      '교부번호      EDIT
        Dim Kumak As Double                      '금액            EDIT
        Dim hCode As String '보건복지부 코드 추가
        Dim mCode As String '식약처코드 추가
        Dim Yakgu As String '약구분 추가
        Dim Sutakgu As String '수탁기관 추가
        Dim Yoyangno As String '요양기관기호 추가
        Dim Gumsaymd As String                  '검사일자      EDIT
        Dim Gasan As String 'N:가산 5,U:9% / 15%가감       EDIT
        Dim Yewe As String 'V:천식,C:중증화상  예외 2002.04 예외질환    EDIT
        Dim Dcode As String 'H:원외 , *코드     EDIT
        Dim Amp As String 'A: 주사제 (ampul 또는 via)                EDIT
        Dim Ycode As String '약코드                                 EDIT
        Dim Tejang As Double '특장가                                EDIT
        Dim Ghchk As String '약품구분금액 건너뛰고 더하지 않음            EDIT
        Dim Smchk As String                  '별도약제           EDIT
        Dim Naichk As String                  '내복약제           EDIT
        Dim Xraychk As String                  '엑스레이 촬영횟수      EDIT
        Dim Machk As String                  '삭제된 데이타로 이부분 처리 2001.8.11 수정
        Dim Ycodechk As String
        Dim Noinchk As String
        Dim Gschk As String
        Dim Wechk As String                  '외한약용
        Dim AddPct As Integer
        Dim MinusPct As Integer
        Dim Send As String
        Dim bCode As String
        Dim jCode As String
        Dim Dur As String
        Dim Age As String
        Dim AgeDanwi As String
        Dim Sungbun As String           '성분코드
        Dim NotLDRG As String           'LDRG 인정
        Dim Bigup As String             '비급여구분
        Dim Bohoon As String            '보훈감면 1자리
        Dim NotJumsu As String          '점수환산금지
        Dim spCode As String            'SP 코드
        Dim Giwang As String            '기타사항
        Dim dpGubun As String           '원외처방 구분코드
        Dim dpCode As String            '원외처방코드
        Dim SutakKiho As String          '수탁기관기호
        Dim Chamgo As String
        Dim BaseIlto As Double
        Dim Bs As String            '업데이트 전송 여부
        Dim rIlto As Double             '조재시 일투약량
        Dim mIlto As Double             '조재량 조절시 투약량
        Dim lIlto As Double             'Route No 조절후 투약량
        Dim dIlto As Double                    '1회 투약량
        Dim bIlto As Double             '기본1회 투약량
        Dim ybChasu As String               '예방접종 차수
        Dim mcCode As String
        ''' <summary>
        ''' The Auto fields in the other records are Double, but OldJy and OldJyAuto are Long.
        ''' Converting rounds any fraction to the nearest even number, so 2.5 becomes 2. A value
        ''' beyond the Long range throws OverflowException.
        ''' </summary>
        Dim OldJy As Long '구처방건임
        Dim OldJyAuto As Long
        Dim Jy1 As String   '추가관리 1 급여구분
        Dim Jy2 As String   '추가관리 2 약제용법
        Dim Jy3 As String   '추가관리 3
        Dim Jy4 As String   '추가관리 4
        Dim Jy5 As String   '추가관리 5
        Dim Jy6 As String
        Dim Jy7 As String
        Dim Jy8 As String
        Dim Jy9 As String
        Dim Jy10 As String
        Dim Username As String          '작성자
        Dim Gonghyu As String           '공급단위 20170328 추가
        Dim Stat As String
        ''' <summary>
        ''' The p-prefixed fields repeat Gu through dpCode and Send from the main group under a
        ''' second name. A field added to the main group has no p counterpart unless one is added
        ''' here too.
        ''' </summary>
        Dim pGu As String                  '약품구분         EDIT
        Dim pWecode As String                  '외한약코드       EDIT
        Dim pIlto As Double                      '1일투여량          EDIT
        Dim pHaesu As Integer                     '해수
        Dim pChongto As Integer                     '총투여량          EDIT
        Dim pYongbup As String                  '용법          EDIT
        Dim pSimya As String                  '심야          EDIT
        Dim pGonghyu As String           '공급단위 20170328 추가
        Dim pStat As String
        Dim pGsChk As String
        Dim pExtendcode As String                  '연장약품코드                      EDIT
        Dim pChamgo As String
        Dim pGiwang As String            '기타사항
        Dim pdpGubun As String           '원외처방 구분코드
        Dim pdpCode As String            '원외처방코드
        Dim pSend As String             '전송flag
        ''' <summary>
        ''' The o-prefixed fields repeat the same set a third time. Keep the main, p and o groups
        ''' the same size and the same types, so that copying one group into another stays a
        ''' field-by-field assignment.
        ''' </summary>
        Dim oGu As String                  '약품구분         EDIT
        Dim oWecode As String                  '외한약코드       EDIT
        Dim oIlto As Double                      '1일투여량          EDIT
        Dim oHaesu As Integer                     '해수
        Dim oChongto As Integer                     '총투여량          EDIT
        Dim oYongbup As String                  '용법          EDIT
        Dim oSimya As String                  '심야          EDIT
        Dim oGonghyu As String           '공급단위 20170328 추가
        Dim oStat As String
        Dim oGsChk As String
        Dim oExtendcode As String                  '연장약품코드                      EDIT
        Dim oChamgo As String
        Dim oGiwang As String            '기타사항
        Dim odpGubun As String           '원외처방 구분코드
        Dim odpCode As String            '원외처방코드
        Dim oSend As String             '전송flag
        ''' <summary>
        ''' Changed is free text. Nothing in this record sets it when the main, p or o fields
        ''' differ, so it means only what the code that writes it makes it mean.
        ''' </summary>
        Dim Changed As String           '변경 여부
        Dim DC As String '삭제                                   CHAR (  2 )
        Dim OrderDay As String
        Dim OrderChongto As Long
        Dim TewonYak As String          '퇴원약
        Dim docDate As String '작성일자 
        Dim dcDate As String '삭제일자 
        Dim puDate As String '사용일자
        Dim actDate As String   '실시일시
        Dim docUser As String '작성자 
        Dim upUser As String '수정자 
        Dim dcUser As String '삭제자 
        Dim puUser As String '사용자 
        Dim actUser As String   '실시자
        Dim inSign As String '입력서명 
        Dim docSign As String '작성서명 
        Dim upSign As String '수정서명 
        Dim dcSign As String '삭제서명 
        ''' <summary>
        ''' puSign and actSign are Long, while every other sign field in this record is a String.
        ''' Assigning one to or from those String fields converts at run time.
        ''' </summary>
        Dim puSign As Long                  '터치사인 순서
        Dim actSign As Long                  '터치사인순서
        Dim inCert As String '입력인증정보 
        Dim docCert As String '작성인증정보 
        Dim upCert As String '수정인증정보 
        Dim dcCert As String '삭제인증정보 
        Dim puCert As String '사용서명 
        Dim actCert As String   '실시서명
        Dim Etc1 As String                  '기타1 
        Dim Etc2 As String                  '기타2 
        Dim Etc3 As String                  '기타3 
        Dim Etc4 As String                  '기타4 
        Dim Etc5 As String                  '기타5 
        Dim Etc6 As String                  '기타6 
        Dim Etc7 As String                  '기타7 
        Dim Etc8 As String                  '기타8 
        Dim Etc9 As String                  '기타9 
        Dim Etc10 As String                  '기타10 
        Dim Etc11 As String                  '기타11 
        Dim Etc12 As String                  '기타12 
        Dim Etc13 As String                  '기타13 
        Dim Etc14 As String                  '기타14 
        Dim Etc15 As String                  '기타15 
        Dim Jy11 As String '기타1                                  CHAR ( 10 )
        Dim Jy12 As String '기타2                                  CHAR ( 10 )
        Dim Jy13 As String '기타3                                  CHAR ( 10 )
        Dim Jy14 As String '기타4                                  CHAR ( 10 )
        Dim Jy15 As String '기타5                                  CHAR ( 10 )
        Dim Jy16 As String '기타6                                  CHAR ( 10 )
        Dim Jy17 As String '기타7                                  CHAR ( 10 )
        Dim Jy18 As String '기타8                                  CHAR ( 10 )
        Dim Jy19 As String '기타9                                  CHAR ( 10 )
        Dim Jy20 As String '기타10                                 CHAR ( 10 )
        Dim Jy21 As String '기타11                                 CHAR ( 10 )
        Dim Jy22 As String '기타12                                 CHAR ( 10 )
        Dim Jy23 As String '기타13                                 CHAR ( 10 )
        Dim Jy24 As String '기타14                                 CHAR ( 10 )
        Dim Jy25 As String '기타15                                 CHAR ( 10 )
        Dim Jy26 As String '기타16                                 CHAR ( 10 )
        Dim Jy27 As String '기타17                                 CHAR ( 10 )
        Dim Jy28 As String '기타18                                 CHAR ( 10 )
        Dim Jy29 As String '기타19                                 CHAR ( 10 )
        Dim Jy30 As String '기타20                                 CHAR ( 10 )
        Dim Jy31 As String '기타21                                 CHAR ( 10 )
        Dim Jy32 As String '기타22                                 CHAR ( 10 )
        Dim Jy33 As String '기타23                                 CHAR ( 10 )
        Dim Jy34 As String '기타24                                 CHAR ( 10 )
        Dim Jy35 As String '기타25                                 CHAR ( 10 )
        Dim Jy36 As String '기타26                                 CHAR ( 10 )
        Dim Jy37 As String '기타27                                 CHAR ( 10 )
        Dim Jy38 As String '기타28                                 CHAR ( 10 )
        Dim Jy39 As String '기타29                                 CHAR ( 10 )
        Dim Jy40 As String '기타30                                 CHAR ( 10 )
        Dim durType As String 'DUR Type                           CHAR ( 1 )
        Dim durReason As String '사유                                 CHAR ( 20 )
        Dim inJinchal As String         '입원환자 Standing Order
        Dim docKind As String           '문서종류
        Dim docMeonheo As String        '교부번호
        Dim dcReason As String          '오더삭제사유
        Dim hyMediCheck As String       '항생제 사용 평가대상 Flag
        Dim erUse As String             '긴급사용승인 Flag
        Dim accoutCheck As String       '혈액제제 검사여부 Flag
        Dim orderNumber As String               '오더순번
        Dim durNumber As String         '약심포함 DUR
        Dim jyEtc1 As String        '기타1 - 용법입력값
        Dim jyEtc2 As String        '기타2 - 용법html
        Dim jyEtc3 As String        '기타3
        Dim jyEtc4 As String        '기타4 [21-02-02] AZ00040
        Dim jyEtc5 As String        '기타5 [21-02-02] AZ00040
        Dim jyEtc6 As String        '기타6
        Dim jyEtc7 As String        '기타7
        Dim jyEtc8 As String        '기타8
        Dim jyEtc9 As String        '기타9
        Dim jyEtc10 As String       '기타10
    End Structure
    '-----------------------------------------------------------------------------
    'KB 물리치료작성
    'KB_flag 의 검사항목에 대한 정보
    Public Structure KbRec
        ''' <summary>
        ''' KbRec holds one physical therapy entry. Gigan, Chongto and JojeHaesu are Integers, so
        ''' fractional counts are rounded to the nearest even number when assigned from a Double.
        ''' </summary>
        Dim Auto As Double '자동번호
        Dim jrAuto As Double
        Dim Saup As String '사업자등록번호                        CHAR (  7 )
        Dim Weibgu As String '외내구분                               CHAR (  1 )
        Dim Chart As String '병록번호                               CHAR (  7 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim Jinchal As String '진찰구분                              CHAR (  1 )
        Dim Dd As String '소분류                                 CHAR (  2 )
        Dim Ymd As String '입력일자                               CHAR (  8 )
        ''' <summary>
        ''' Gyobu is an Integer here but a Long in JrRec and JyRec. Copying a value above
        ''' 2,147,483,647 into this field throws OverflowException.
        ''' </summary>
        Dim Gyobu As Integer '분류                                  INT4
        Dim Gigan As Integer '전산검사금액                            INT4                       EDITING '환자수 혹은 실시횟수로??????                     EDITING
        Dim Chongto As Integer '실시일수                               INT4                       EDITING
        Dim JojeHaesu As Integer '조제횟수                               INT4                       EDITING '검사번호
        Dim DC As String '검사금액                              CHAR (  2 )                EDITING '검사코드;
        Dim inDate As String '입력일자 
        Dim upDate As String '수정일자 
        Dim dcDate As String '삭제일자 
        Dim upUser As String '수정자 
        Dim dcUser As String '삭제자 
        Dim inSign As String '입력서명 
        Dim upSign As String '수정서명 
        Dim dcSign As String '삭제서명 
        Dim inCert As String '입력인증정보 
        Dim upCert As String '수정인증정보 
        Dim dcCert As String '삭제인증정보 
        Dim Etc1 As String                  '기타1 
        Dim Etc2 As String                  '기타2 
        Dim Etc3 As String                  '기타3 
        Dim Etc4 As String                  '기타4 
        Dim Etc5 As String                  '기타5 
        Dim Kb1 As String '기타1                                  CHAR ( 10 )
        Dim Kb2 As String '기타2                                  CHAR ( 10 )
        Dim Kb3 As String '기타3                                  CHAR ( 10 )
        Dim Kb4 As String '기타4                                  CHAR ( 10 )
        Dim Kb5 As String '기타5                                  CHAR ( 10 )
        Dim Kb6 As String                  '기타6 
        Dim Kb7 As String                  '기타7
        Dim Kb8 As String                  '기타8
        Dim Kb9 As String                  '기타9
        Dim Kb10 As String                  '기타10
    End Structure
    ''------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Ingi 기본요율 인별/년별 구분
    Public Structure Kibon
        ''' <summary>
        ''' Kibon pairs a Saup value with two rate arrays. The arrays start with no bounds, so their
        ''' length comes only from the code that fills them.
        ''' </summary>
        Dim Saup As String
        ''' <summary>
        ''' KiYs and YsKi are Nothing until ReDim gives them bounds. A copy of a Kibon shares both
        ''' arrays with the original, so changing an element through one copy changes it for all of
        ''' them.
        ''' </summary>
        Dim KiYs() As Double
        Dim YsKi() As Double          'KiYs=>기본요율/ YsKi=> 기본요율번호 = 인덱스
    End Structure
    ''-----------------------------------------------------------------------------21------------------------------------------------------------------------
    'kumak 금액 구조체 - 기존 하나의 구조체에 작성
    Public Structure KumakRec
        ''' <summary>
        ''' KumakRec holds 123 Double fields, which is 984 bytes per copy. Passing it ByVal hands
        ''' the callee a private copy, so any sum added there is lost on return. Accumulate amounts
        ''' through a ByRef parameter or a returned value.
        ''' </summary>
        Dim JinKumak As Double             '진료비
        Dim ChalKumak As Double     'CT, MRI, 초음파, 

        Dim TeKumak As Double       '입/퇴원료
        Dim WbKumak As Double       '외래진찰료
        Dim WjKumak As Double       '외과진찰료
        Dim HjKumak As Double       '화상진찰료
        Dim GjKumak As Double       '국출진찰료 2002.03
        Dim NbKumak As Double       '내과진찰료
        Dim WiKumak As Double       '재진료(연속처방료) 2000/07/20
        Dim Nbhak As Double         '내부사용약품
        Dim PihaKumak As Double     '피하주사
        Dim JongmaekKumak As Double '종맥주사
        Dim Suaek100Kumak As Double     '수액100
        Dim Suaek500Kumak As Double     '수액500
        Dim Suaek1000Kumak As Double    '수액1000
        Dim MixerKumak As Double        '혼합약제
        Dim SuhyulKumak As Double       '수혈
        Dim MachuiKumak As Double       '마취
        Dim IhakKumak As Double         '의학관리
        Dim JungsinKumak As Double      '정신요법
        Dim CherchiKumak As Double      '전산처방
        Dim SusulKumak As Double        '수술
        Dim CastKumak As Double         '깁스료
        Dim GumKumak As Double          '치료재료
        Dim GumsaKumak As Double        '검사
        Dim Xraykumak As Double         'Xray
        Dim CTkumak As Double         'CT,MRI,초음파
        Dim KitaKumak As Double         '기타
        ''------------------------------------------------ 동작중     06/17 ------------------------------------------------------------------------------------
        Dim ChongKumak As Double        '본인부담총진료비
        Dim ChongKumak1 As Double        '할인율 적용전 금액
        Dim KumakChong As Double        '총진료비 2002.3.23
        Dim GongKumak As Double         '공단부담총진료비
        Dim JangKumak As Double         '장수진료비
        ''' <summary>
        ''' The field comments pair each amount with a "1" field that keeps the value before its
        ''' fraction is removed (JangKumak1, YakKumak1, BonKumak1, ChungKumak1, BigubKumak1). Both
        ''' must be set. Totals rebuilt from the rounded fields can differ from totals rebuilt from
        ''' the unrounded ones.
        ''' </summary>
        Dim JangKumak1 As Double                              '소수점제거 전 금액
        Dim YakKumak As Double          '약품총금액
        Dim YakKumak1 As Double          '약품총소수점제거 전 금액
        Dim BonKumak As Double          '약품본인부담금액
        Dim BonKumak1 As Double        '약품본인부담소수점 전 금액
        Dim ChungKumak As Double        '약품청구금액
        Dim ChungKumak1 As Double        '약품청구소수점 전 금액
        Dim BigubKumak As Double        '약품비급여금액
        Dim BigubKumak1 As Double        '약품비급여소수점 전 금액
        Dim Sikdae As Double            '식대 2000.08
        Dim GasanSikdae As Double       '가산식대 2001.03
        '-------------------------------------------------------------------------------06/17 까지 동작중
        '-------------------------------------------------------------------------02/01 추가부분
        Dim CT1 As Double '제 1차 CT촬영금액
        Dim CT2 As Double '제 2차 CT촬영금액
        Dim AKumak1 As Double '전체항목비급여금액
        Dim AKumak2 As Double '부분항목비급여금액
        Dim BKumak1 As Double '전체항목금액
        Dim BKumak2 As Double '부분항목금액
        Dim AChongKumak As Double '전체본인부담금액
        Dim BChongKumak As Double '부분본인부담금액
        Dim AllChongKumak As Double
        Dim BChungKumak As Double '부분청구금액
        Dim YeweYakKumak As Double '예외약제금액()
        Dim dmdKumak As Double '정액수가()
        Dim JiwonKumak As Double '지원액()
        Dim pregKumak As Double '가감후대상약품/치료재료 총금액(비급여 포함)
        Dim pregBigup As Double '가감후대상약품/치료재료 비급여금액
        Dim sChong As Double ' 추가
        Dim drugMargin As Double        '약가가감액
        Dim jaeryoKumak As Double       '치료재료총금액
        Dim bBonKumak As Double         '치료재료본인부담금
        Dim uChongKumak As Double        '장수치료재료총금액
        Dim uKumak1 As Double            '정액상한
        Dim uKumak2 As Double            '정액초과
        Dim jhBonKumak As Double            '장수치료재료본인부담액
        Dim ghKumak As Double                    '건강증진
        Dim satJinchal As Double                 '상일제진찰료
        Dim p50Kumak1 As Double                  '50%감면전체항목금액
        Dim p50Kumak2 As Double                  '50%감면부분항목금액
        Dim p50ChongKumak As Double              '50%감면본인부담총금액
        Dim p50BonKumak As Double                '50%감면본인부담금액
        Dim p50ChungKumak As Double              '50%감면청구금액
        Dim p80Kumak1 As Double                  '80%감면전체항목금액
        Dim p80Kumak2 As Double                  '80%감면부분항목금액
        Dim p80ChongKumak As Double              '80%감면본인부담총금액
        Dim p80BonKumak As Double                '80%감면본인부담금액
        Dim p80ChungKumak As Double              '80%감면청구금액
        Dim pChongKumak As Double                '보훈50%감면총본인부담
        Dim pBonKumak As Double                  '보훈50%감면총금액
        Dim pChungKumak As Double                '보훈50%감면청구금액
        Dim pBChungKumak As Double       '보훈50%감면약가본인부담(입원시 본인부담 2005.07)
        '-------------------------------------------------------------------------------
        Dim Kumak1 As Double
        Dim Kumak2 As Double
        Dim Kumak3 As Double
        Dim Kumak4 As Double
        Dim Kumak5 As Double
        Dim Kumak6 As Double
        Dim Kumak7 As Double
        Dim Kumak8 As Double
        Dim Kumak9 As Double
        Dim Kumak10 As Double

        Dim tKumak1 As Double
        Dim tKumak2 As Double
        Dim tKumak3 As Double
        Dim tKumak4 As Double
        Dim tKumak5 As Double
        Dim tKumak6 As Double
        Dim tKumak7 As Double
        Dim tKumak8 As Double
        Dim tKumak9 As Double
        Dim tKumak10 As Double
        Dim tKumak11 As Double
        Dim tKumak12 As Double
        Dim tKumak13 As Double
        Dim tKumak14 As Double
        Dim tKumak15 As Double
        Dim tKumak16 As Double
        Dim tKumak17 As Double
        Dim tKumak18 As Double
        Dim tKumak19 As Double
        Dim tKumak20 As Double
        Dim tKumak21 As Double
        Dim tKumak22 As Double
        Dim tKumak23 As Double
        Dim tKumak24 As Double
        Dim tKumak25 As Double
        Dim tKumak26 As Double
        Dim tKumak27 As Double
        Dim tKumak28 As Double
        Dim tKumak29 As Double
        Dim tKumak30 As Double
    End Structure

    '자동비교
    Public Structure ReSnrec
        ''' <summary>
        ''' ReSnrec holds up to ten two-character check codes as text. Unused slots stay Nothing.
        ''' </summary>
        Dim Saup As String '사업자등록번호                        CHAR (  7 )
        Dim Weibgu As String '외내구분                               CHAR (  1 )
        Dim Jinchal As String '진찰구분                              CHAR (  1 )
        Dim Chart As String '병록번호                               CHAR (  5 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim Ymd As String '입력일자                               CHAR (  8 )
        Dim Dd As String '소분류                                 CHAR (  2 )
        Dim Sn1 As String '자동점검 1                          CHAR (  2 )                EDITING
        Dim Sn2 As String '자동점검 2                          CHAR (  2 )                EDITING
        Dim Sn3 As String '자동점검 3                          CHAR (  2 )                EDITING
        Dim Sn4 As String '자동점검 4                          CHAR (  2 )                EDITING
        Dim Sn5 As String '자동점검 5                          CHAR (  2 )                EDITING
        Dim Sn6 As String '자동점검 6                          CHAR (  2 )                EDITING
        Dim Sn7 As String '자동점검 7                          CHAR (  2 )                EDITING
        Dim Sn8 As String '자동점검 8                          CHAR (  2 )                EDITING
        Dim Sn9 As String '자동점검 9                          CHAR (  2 )                EDITING
        Dim Sn10 As String '자동점검 10                         CHAR (  2 )               EDITING
    End Structure
    'SW
    Public Structure SwRec
        ''' <summary>
        ''' The yn fields are one-character Strings, not Booleans, and start as Nothing. A test for
        ''' one letter is false both for the other letter and for a record that was never set.
        ''' </summary>
        Dim Npyn As String '내능력                              CHAR (  1 )                EDITING
        Dim Tusukyn As String '투석적용여부                          CHAR (  1 )                EDITING
        Dim Sahoiyn As String '사회적용여부                          CHAR (  1 )                EDITING
        Dim Noonyn As String '노인적용여부                              CHAR (  1 )                 EDITING
        Dim Gajungyn As String '가정적용여부                             CHAR (  1 )                EDITING
        Dim Sutakyn As String '수탁적용여부                             CHAR (  1 )                EDITING
        Dim Yaksayn As String '약사관여여부                             CHAR (  1 )                EDITING
        Dim Hyupjinyn As String '협진여부                                 CHAR (  1 )                EDITING
        Dim Ghyn As String '건강검진여부                             CHAR (  1 )                EDITING
        ''' <summary>
        ''' Nai is an Integer, while the fields around it are text. Filling it from a String
        ''' converts at run time and throws on text that is not a number.
        ''' </summary>
        Dim Nai As Integer '내수                                 INT2                       EDITING
        Dim MachiNo As String '마취할 증번호                        CHAR ( 20 )                EDITING
        Dim MachiName As String '수진자 성명                          CHAR ( 50 )                EDITING
        Dim MachiJumin As String '수진자 주민번호                        CHAR ( 14 )                EDITING
        Dim Cherbang As String '처방연번                             CHAR (  2 )                EDITING
        Dim Outyn As String '외출여부                              CHAR (  1 )                ' EDITING
        Dim Sw1 As String '기타1                                  CHAR ( 10 )
        Dim Sw2 As String '기타2                                  CHAR ( 10 )
        Dim Sw3 As String '기타3                                  CHAR ( 10 )
        Dim Sw4 As String '기타4                                  CHAR ( 10 )
        Dim Sw5 As String '기타5                                  CHAR ( 10 )
        Dim Sw6 As String '기타6                                  CHAR ( 10 )
        Dim Sw7 As String '기타7                                  CHAR ( 10 )
        Dim Sw8 As String '기타8                                  CHAR ( 10 )
        Dim Sw9 As String '기타9                                  CHAR ( 10 )
        Dim Sw10 As String '기타10                                 CHAR ( 10 )
        Dim Sw11 As String '기타11                                 CHAR ( 10 )
        Dim Sw12 As String '기타12                                 CHAR ( 10 )
        Dim Sw13 As String '기타13                                 CHAR ( 10 )
        Dim Sw14 As String '기타14                                 CHAR ( 10 )
        Dim Sw15 As String '기타15                                 CHAR ( 10 )
        Dim Sw16 As String '기타16                                 CHAR ( 10 )
        Dim Sw17 As String '기타17                                 CHAR ( 10 )
        Dim Sw18 As String '기타18                                 CHAR ( 10 )
        Dim Sw19 As String '기타19                                 CHAR ( 10 )
        Dim Sw20 As String '기타20                                 CHAR ( 10 )
        Dim Sw21 As String '기타21                                 CHAR ( 10 )
        Dim Sw22 As String '기타22                                 CHAR ( 10 )
        Dim Sw23 As String '기타23                                 CHAR ( 10 )
        Dim Sw24 As String '기타24                                 CHAR ( 10 )
        Dim Sw25 As String '기타25                                 CHAR ( 10 )
        Dim Sw26 As String '기타26                                 CHAR ( 10 )
        Dim Sw27 As String '기타27                                 CHAR ( 10 )
        Dim Sw28 As String '기타28                                 CHAR ( 10 )
        Dim Sw29 As String '기타29                                 CHAR ( 10 )
        Dim Sw30 As String '기타30                                 CHAR ( 10 )
        Dim Sw31 As String '기타31                                 CHAR ( 10 )
        Dim Sw32 As String '기타32                                 CHAR ( 10 )
        Dim Sw33 As String '기타33                                 CHAR ( 10 )
        Dim Sw34 As String '기타34                                 CHAR ( 10 )
        Dim Sw35 As String '기타35                                 CHAR ( 10 )
        Dim Sw36 As String '기타36                                 CHAR ( 10 )
        Dim Sw37 As String '기타37                                 CHAR ( 10 )
        Dim Sw38 As String '기타38                                 CHAR ( 10 )
        Dim Sw39 As String '기타39                                 CHAR ( 10 )
        Dim Sw40 As String '기타40                                 CHAR ( 10 )
        Dim Sw41 As String '기타41                                 CHAR ( 10 )
        Dim Sw42 As String '기타42                                 CHAR ( 10 )
        Dim Sw43 As String '기타43                                 CHAR ( 10 )
        Dim Sw44 As String '기타44                                 CHAR ( 10 )
        Dim Sw45 As String '기타45                                 CHAR ( 10 )
        Dim Sw46 As String '기타46                                 CHAR ( 10 )
        Dim Sw47 As String '기타47                                 CHAR ( 10 )
        Dim Sw48 As String '기타48                                 CHAR ( 10 )
        Dim Sw49 As String '기타49                                 CHAR ( 10 )
        Dim Sw50 As String '기타50                                CHAR ( 10 )
        Dim Sw51 As String '기타51                                 CHAR ( 10 )
        Dim Sw52 As String '기타52                                 CHAR ( 10 )
        Dim Sw53 As String '기타53                                 CHAR ( 10 )
        Dim Sw54 As String '기타54                                 CHAR ( 10 )
        Dim Sw55 As String '기타55                                 CHAR ( 10 )
        Dim Sw56 As String '기타56                                 CHAR ( 10 )
        Dim Sw57 As String '기타57                                 CHAR ( 10 )
        Dim Sw58 As String '기타58                                 CHAR ( 10 )
        Dim Sw59 As String '기타59                                 CHAR ( 10 )
        Dim Sw60 As String '기타60                                 CHAR ( 10 )
    End Structure
    'Wj환자기본사항
    Public Structure WJrec
        ''' <summary>
        ''' WJrec holds the patient master fields. wjAuto and bhAuto are Doubles and share the
        ''' exact-whole-number limit noted on ItRec.
        ''' </summary>
        Dim wjAuto As Double        '자동번호
        Dim bhAuto As Double    '보훈번호
        Dim Chart As String '병록번호                               CHAR (  8 )
        Dim Yuhyung As String '진료형태                              CHAR (  1 )
        Dim SaupKiho As String '사업장기호                           CHAR (  8 )
        Dim Saupmyung As String '사업자 명                             CHAR ( 50 )                EDITING
        Dim Suname As String '수진자 성명                          CHAR ( 50 )                EDITING
        Dim Jumin As String '수진자 주민번호                        CHAR ( 14 )                EDITING
        Dim Tel As String '전화번호                               CHAR ( 40 )                EDITING
        Dim Post As String '우편번호                              CHAR (  7 )                EDITING
        Dim Bunji As String '주소                                CHAR ( 80 )                EDITING
        Dim Gonjeno As String                   '공존상병여부                                               EDITING
        ''' <summary>
        ''' Fymd and Lymd are text. Comparing them as strings puts them in date order only while
        ''' both use the same fixed-width digit form. Mixed lengths or separators break that order.
        ''' </summary>
        Dim Fymd As String '해당기간(From)                    CHAR (  8 )                EDITING
        Dim Lymd As String '해당기간(To)                    CHAR (  8 )                EDITING
        Dim Jinchal As String '진찰구분                              CHAR (  1 )                            21-05-06 추가

        Dim Xray As String                  '건강보험 엑스레이 촬영금액                                   EDITING
        Dim IbDc As String '입금                                 CHAR (  1 )                EDITING
        Dim WeDc As String '외입                                 CHAR (  1 )                EDITING
        Dim Mansung As String '만성질환                             CHAR (  1 )                EDITING
        Dim Kwamok As String '과목                                 CHAR (  2 )                EDITING
        Dim Chamgo As String '참고사항                             CHAR ( 80 )                EDITING
        Dim Chymd As String '체정입력일자                          CHAR (  6 )                EDITING
        Dim Piboname As String '피보험자 명                            CHAR ( 50 )                                                            EDITING
        Dim Pibojumin As String '피보험자 주민번호                          CHAR (  6 )                                                            EDITING
        Dim Kwange As String '관계             ###대소자###       CHAR (  2 )                                                            EDITING
        Dim Jongbl As String '종별기호                            CHAR (  8 )                                                            EDITING
        Dim Jungno As String '접수 및 증번호                        CHAR ( 30 )                                                            EDITING
        Dim Upchemyung As String '업체명                               CHAR ( 40 )                                                            EDITING
        Dim Sungkiho As String '성별                                CHAR (  1 )                EDITING				changed in 11g 오타 수정	2016-09-21
        Dim Sagoymd As String '사고일시                            CHAR ( 12 )                EDITING
        Dim Okymd As String        ''질환시작일                   CHAR (  8 )                EDITING
        Dim Email As String                        '수진자메일주소
        Dim SisulKiho As String '시설기호                            CHAR (  8 )
        Dim BirthDay As String  '생년월일
        Dim BigupDc As String  '비급여제증명서 출력'사용안함'
        Dim Um As String                     '사용안함                         CHAR (  1 )                                                            EDITING
        Dim Black As String '블랙체크여부                          CHAR (  1 )                            EDITING
        Dim Memo As String '자작메모                              CHAR (  6 )                            EDITING

        Dim Wekuk As String                      '외한약구역
        Dim Wj1 As String '기타1                                  CHAR ( 10 )
        Dim Wj2 As String '기타2                                  CHAR ( 12 )                EDITING
        Dim Wj3 As String '기타3                          CHAR ( 10 )                EDITING
        Dim Wj4 As String '기타4                                  CHAR ( 10 )                EDITING
        Dim Wj5 As String '기타5                                  CHAR ( 10 )                EDITING
        Dim Wj6 As String '기타6                                  CHAR ( 10 )                EDITING  사용안함
        Dim Wj7 As String '기타7                                  CHAR ( 2 ) ''gubun 구분(IV,CI,PD ,ET...)							2023-01-30 인공투석 추가
        Dim Wj8 As String '기타8                                  CHAR ( 10 )                EDITING
        Dim Wj9 As String '기타9                              CHAR ( 10 )                EDITING
        Dim Wj10 As String '기타10                                 CHAR ( 10 )                EDITING
        Dim Wj11 As String '기타11                         CHAR ( 10 )                EDITING
        Dim Wj12 As String '기타12                                 CHAR ( 10 )                EDITING
        Dim Wj13 As String '기타13                                 CHAR ( 10 )                EDITING
        Dim Wj14 As String '기타14                                 CHAR ( 10 )                EDITING
        Dim Wj15 As String '기타15                                 CHAR ( 10 )                EDITING
        Dim Wj16 As String '기타16                                 CHAR ( 10 )                EDITING
        Dim Wj17 As String '기타17                                 CHAR ( 10 )                EDITING
        Dim Wj18 As String '기타18                                 CHAR ( 10 )                EDITING
        Dim Wj19 As String '기타19                                 CHAR ( 10 )                EDITING
        Dim Wj20 As String '기타20                                 CHAR ( 10 )                EDITING
        Dim Wj21 As String '기타21                                 CHAR ( 10 )                EDITING
        Dim Wj22 As String '기타22                                 CHAR ( 10 )                EDITING
        Dim Wj23 As String '기타23                                 CHAR ( 10 )                EDITING
        Dim Wj24 As String '기타24                                 CHAR ( 10 )                EDITING
        Dim Wj25 As String '기타25                                 CHAR ( 10 )                EDITING
        Dim Username As String '사용자                                CHAR ( 10 )
        ''' <summary>
        ''' Ptseq is a Long, while wjAuto above is a Double. Moving a value between them converts
        ''' it, and a fraction in the Double rounds to the nearest even number.
        ''' </summary>
        Dim Ptseq As Long                      'Hospital Sequece
        ''' <summary>
        ''' wjEncType and bhEncType are separate one-character flags with the same Nothing default.
        ''' They can disagree within one WJrec.
        ''' </summary>
        Dim wjEncType As String     '암호화페키지 사용 flag (0, 1)
        Dim Sex As String           '성별
        Dim acceptNO As String      ''접수번호 20100208
        Dim vouchNO As String       '교부번호 2012/01/10
        Dim bhEncType As String     '암호화페키지 사용 flag (0, 1)
    End Structure
    'wVal 임시계산용 구조체
    Structure WwRec
        ''' <summary>
        ''' Jy is a whole JyRec held inside this record, not a reference to one. Assigning a WwRec
        ''' copies every JyRec field with it. A change made through wVal.Jy stays in this copy and
        ''' never reaches the JyRec it was filled from, so write it back explicitly.
        ''' </summary>
        Dim Jy As JyRec
        ''' <summary>
        ''' Sanjung is Nothing until a ReDim gives it bounds, and indexing it before that throws
        ''' NullReferenceException. Assigning a WwRec copies only the array reference, so both
        ''' copies then read and write the same elements.
        ''' </summary>
        Dim Sanjung() As String
        ''' <summary>
        ''' Kumak1 to Kumak3 are separate Doubles. Nothing in this record keeps Kumak1 equal to
        ''' Kumak2 plus Kumak3, so that has to be checked where they are filled.
        ''' </summary>
        Dim Kumak As Double           '금액
        Dim Kumak1 As Double          '금액1 = 총금액
        Dim Kumak2 As Double          '금액2 = 본인부담액
        Dim Kumak3 As Double          '금액3 = 공단부담금
        Dim Kumak4 As Double          'XX
        Dim Kumak5 As Double
        Dim Gasan As Double
        Dim Gasan1 As Double           '장수
        Dim GasanKumak As Double
        Dim tKumak1 As Double
        Dim tKumak2 As Double
        Dim tKumak3 As Double
        Dim tKumak4 As Double
        Dim tKumak5 As Double
        Dim tKumak6 As Double
        Dim tKumak7 As Double
        Dim tKumak8 As Double
        Dim tKumak9 As Double
        Dim tKumak10 As Double
        Dim tKumak11 As Double
        Dim tKumak12 As Double
        Dim tKumak13 As Double
        Dim tKumak14 As Double
        Dim tKumak15 As Double
        Dim tKumak16 As Double
        Dim tKumak17 As Double
        Dim tKumak18 As Double
        Dim tKumak19 As Double
        Dim tKumak20 As Double
    End Structure

    'JS
    '-----------------------------------------------------------------------------
    'wYs 임시의약품
    Public Structure wYsRec                                 'AZ00022 EDITING(추가관리) 추가: js
        ''' <summary>
        ''' wYsRec is a drug master entry. Gu, Ilto, Haesu, Chongto, Danga, Tejang, AddPct and
        ''' MinusPct have the same names and types as in JyRec, so copying them across needs no
        ''' conversion.
        ''' </summary>
        Dim ReadResult As String
        Dim Code As String
        Dim hCode As String '보건복지부코드 추가
        Dim mCode As String '식약처코드 추가
        Dim Yakgu As String '약구분 추가
        Dim Sutakgu As String '수탁기관 추가
        Dim Yoyangno As String '요양기관기호 추가
        Dim Gasan As String
        Dim Bunryu As String                    'AZ00022 EDITING(추가관리) 추가
        Dim Danwi As String                    'AZ00022 EDITING(추가관리) 추가
        Dim Dcode As String
        Dim Haesu As Integer
        Dim Ilto As Double
        Dim Chongto As Integer
        Dim Bucode As String
        Dim Skcode As String
        Dim Jungji As String
        Dim Yewe As String
        Dim Gmcode As String
        Dim Amp As String
        ''' <summary>
        ''' Daychk and Haesuchk are Integers and start at 0. A zero cannot tell "no limit" apart
        ''' from "not set".
        ''' </summary>
        Dim Daychk As Integer
        Dim Haesuchk As Integer
        Dim Yongbup As String
        Dim Jobang As String
        Dim Chamgo As String
        Dim Ymd As String
        Dim Ycode As String
        Dim Kormyung As String
        Dim Engmyung As String
        Dim Danga As Double
        Dim KDanga As Double
        Dim SDanga As Double
        Dim Tejang As Double
        Dim Ghchk As String
        Dim Smchk As String
        Dim Naichk As String
        Dim Xraychk As String
        Dim Machk As String
        Dim Ycodechk As String
        Dim Noinchk As String
        Dim Gschk As String
        Dim Extendcode As String
        ''' <summary>
        ''' Minwg, Maxwg and Addwg are Doubles with no check between them in this record. Any rule
        ''' relating them has to live in the code that reads them.
        ''' </summary>
        Dim Minwg As Double
        Dim Maxwg As Double
        Dim Addwg As Double
        Dim MinIlto As Double                       'AZ00022 EDITING(추가관리) 추가
        Dim AddIlto As Double                       'AZ00022 EDITING(추가관리) 추가
        Dim Wechk As String                  '외한약용
        Dim AddPct As Integer
        Dim MinusPct As Integer
        Dim Gu As String
        Dim Dur As String
        Dim Age As String
        Dim AgeDanwi As String
        Dim Sungbun As String               '성분코드
        Dim spCode As String
        Dim NotLDRG As String
        Dim Bigup As String                 '비급여구분
        Dim Bohoon As String                '보훈감면 1자리
        Dim Jinchal As String
        Dim NotJumsu As String
        Dim Wys1 As String '추가사항 1  야간처방( L ) 일수 제한( N )
        Dim Wys2 As String '추가사항 2  장수군의료급여 의약품
        Dim Wys3 As String '추가사항 3
        Dim Wys4 As String '추가사항 4
        Dim Wys5 As String '추가사항 5
        Dim Wys6 As String '추가사항 6
        Dim Wys7 As String '추가사항 7
        Dim Wys8 As String '추가사항 8
        Dim Wys9 As String '추가사항 9
        Dim Wys10 As String '추가사항 10
        Dim Wys11 As String '추가사항 11                                 CHAR ( 10 )
        Dim Wys12 As String '추가사항 12                                 CHAR ( 10 )
        Dim Wys13 As String '추가사항 13                                 CHAR ( 10 )
        Dim Wys14 As String '추가사항 14                                 CHAR ( 10 )
        Dim Wys15 As String '추가사항 15                                 CHAR ( 10 )
        Dim Wys16 As String '추가사항 16                                 CHAR ( 10 )
        Dim Wys17 As String '추가사항 17                                 CHAR ( 10 )
        Dim Wys18 As String '추가사항 18                                 CHAR ( 10 )
        Dim Wys19 As String '추가사항 19                                 CHAR ( 10 )
        Dim Wys20 As String '추가사항 20                                 CHAR ( 10 )
        Dim Wys21 As String '추가사항 21                                 CHAR ( 10 )
        Dim Wys22 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys23 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys24 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys25 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys26 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys27 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys28 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys29 As String '추가사항 22                                 CHAR ( 10 )
        Dim Wys30 As String '추가사항 30                                 CHAR ( 10 )
    End Structure
#End Region

End Class

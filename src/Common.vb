''' <summary>
''' No member has an explicit value, so each is numbered from 0 by position: 전체=0, 사용=1, 중지=2.
''' Reordering or inserting members changes any number stored or compared elsewhere.
''' </summary>
Public Enum SearchKind
    전체
    사용
    중지
End Enum

''' <summary>
''' Values follow declaration order: 코드=0, 명칭=1, 성분코드=2.
''' </summary>
Public Enum HerbsSearchKind
    코드
    명칭
    성분코드
End Enum

''' <summary>
''' 보험=0, 자보=1, 산재=2 by position; a member inserted before the end shifts every later value.
''' </summary>
Public Enum GuYuhyung
    보험
    자보
    산재
    의료보호
End Enum

''' <summary>
''' NoChanged is 0, so an UpdateState field or variable that was never assigned reads as NoChanged.
''' </summary>
Public Enum UpdateState
    NoChanged
    Create
    Update
    Empty
End Enum

''' <summary>A text conversion handed to a caller.</summary>
Public Delegate Function TextFunc(Of T, TResult)(Txt As T) As TResult

Public Enum EDICombo
    구분
    조회구분
    종류
End Enum

Public Enum HerbsCdSelectedTabKind
    사용자
    기준처방
End Enum

''' <summary>
''' Same count and order as HerbsCdSelectedTabKind: User=0 matches 사용자 and Base=1 matches 기준처방, so
''' an integer cast between the two pairs them only while both orders stay aligned.
''' </summary>
Public Enum HerbsMedKind
    User
    Base
End Enum

''' <summary>
''' Friend, so these structures are visible only inside this assembly. They are value types:
''' assignment and ByVal passing copy every field, and a field of an element read from a List(Of T)
''' cannot be set in place. Read the element, change the copy, then write it back. String fields
''' start as Nothing, not the '' default shown in the column notes. Double and Integer fields start
''' at 0.
''' </summary>
Friend Module modStructure
    Structure IRLotNoRecord
        Dim VcnCode As String
        Dim UsrCode As String
        Dim lotno As String
        Dim vacode As String
        Dim vaname As String
        Dim lopperid As String
        Dim vendorcode As String
        Dim vendorname As String
        Dim unit As String
        Dim ReCode As String
    End Structure

    Structure JaeryoRecord
        Dim Code As String
        Dim Ymd As String
        Dim Myung As String
        ''' <summary>
        ''' Danga is text while boDanga, jbDanga and ilDanga are Double, so prices in one record
        ''' must be parsed before they are compared or added.
        ''' </summary>
        Dim Size As String
        Dim Danwi As String
        Dim Danga As String
        Dim Site As String
        Dim Jaejil As String
        Dim suibSite As String
        Dim Gupyeo As String
        Dim Gu As String
        Dim boDanga As Double
        Dim jbDanga As Double
        Dim ilDanga As Double
        Dim Multiple As String
    End Structure

    Structure JkRecord
        Dim Code As String
        Dim yCode As String
        Dim Myung As String
        Dim CMyung As String
        Dim boGu As String
        Dim BoGasan As String
        Dim jbGu As String
        Dim JbGasan As String
        Dim sjGu As String
        Dim SjGasan As String
        ''' <summary>
        ''' Prices in this record are String. The matching fields in hjkRecord are Double, so
        ''' copying between the two records needs a conversion.
        ''' </summary>
        Dim BoDanga As String
        Dim jbDanga As String
        Dim ilDanga As String
        ''' <summary>
        ''' String here but Double in hjkRecord.
        ''' </summary>
        Dim Tejang As String
        Dim Dur As String
        Dim Nai As String
        Dim NaiGu As String
        Dim Daeche As String 'A=A합산 B=B합산 G=건별
        ''' <summary>
        ''' This is the only Integer field; when unset it reads 0.
        ''' </summary>
        Dim Wonrow As Integer
        Dim BoKDanga As String
        Dim Gasan As String
        Dim Gamsan As String
        Dim GhCheck As String '감산
        Dim Smcheck As String
        Dim NaiCheck As String
        Dim NoinCheck As String 'nohin password잠금
        Dim Xraycheck As String
        Dim MaCheck As String
        Dim yCodeCheck As String
        Dim Extend As String
        Dim Sung As String
        Dim Emer As String
        Dim Ymd As String
        Dim KorMyung As String
        Dim EngMyung As String
        Dim EngName As String
        Dim Age As String
        Dim AgeDanwi As String
        Dim AddPct As String
        Dim MinusPct As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim UserName As String
        '2013-07-26추가 다제 배수
        Dim Multiple As String
        Dim Bosdanga As String
        Dim Jbkdanga As String
        Dim Jbsdanga As String
    End Structure

    Structure SugaRecord
        'Code, mCode, Gu, Gasan, Jumsu, Ymd, Bunryu
        Dim hCode As String
        Dim mCode As String
        Dim Gu As String
        Dim Gasan As String
        ''' <summary>
        ''' Jumsu and Danga are kept as text, so any arithmetic on them needs parsing first.
        ''' </summary>
        Dim Jumsu As String
        Dim Ymd As String
        Dim Bunryu As String
        Dim Code As String
        Dim Myung As String
        Dim Danga As String
    End Structure

    ''' <summary>
    ''' These String fields carry no length limit; the widths in the notes apply only to the
    ''' columns.
    ''' </summary>
    Structure YakgaRecord
        Dim Code As String
        Dim Ymd As String 'CHAR(8) NOT NULL DEFAULT '',   #약가년월
        Dim delGu As String
        ''' <summary>
        ''' Kept as text despite the '0' column default; a record that was never filled reads
        ''' Nothing here, not "0".
        ''' </summary>
        Dim Danga As String 'CHAR(9) NOT NULL DEFAULT '0', #단가
        Dim Tejang As String 'CHAR(20) NOT NULL DEFAULT '',  #규격/1정단위/%
        Dim Toyeo As String 'CHAR(20) NOT NULL DEFAULT '',  #1일투여량
        Dim Myung As String 'VARCHAR(60) NOT NULL DEFAULT '',  #성분명
        Dim Fixed As String 'CHAR(2) NOT NULL DEFAULT '',  #Fixed-수기약가
        Dim Danwi As String 'CHAR(1) NOT NULL DEFAULT '',  #약품단위
        Dim Site As String 'CHAR(1) NOT NULL DEFAULT '',  #SITE
        Dim Bunryu As String 'CHAR(1) NOT NULL DEFAULT '',  #1.약 2.재료 3.행위  #2020-03-25 Bunryu=2변경시 약가만 관리되는 거 막기.
        Dim Sungbun As String 'VARCHAR(100) NOT NULL DEFAULT '',  #약학
        Dim Junmun As String 'VARCHAR(100) NOT NULL DEFAULT '',  #약학
        Dim TejangGu As String 'CHAR(1) NOT NULL DEFAULT '',  #1T/2%/3ML
        Dim Dongdeung As String 'CHAR(20) NOT NULL DEFAULT '',  #동등량
        Dim Daeche As String 'CHAR(20) NOT NULL DEFAULT '',  #대체약품1
        Dim Yewe1 As String 'CHAR(2) NOT NULL DEFAULT '',  #대체약품1 예제
        Dim Yewe2 As String 'CHAR(2) NOT NULL DEFAULT '',  #대체약품1 예제
        Dim Yewe3 As String 'CHAR(2) NOT NULL DEFAULT '',  #대체약품1 예제
        Dim Jojegu As String 'CHAR(1) NOT NULL DEFAULT '',  #조제구분..K:복용,J:조제구분
        Dim Bigub As String 'VARCHAR(3) NOT NULL DEFAULT '',  #급여
        Dim Dur As String 'VARCHAR(20) NOT NULL DEFAULT '',  #Dur
        Dim Age As String 'VARCHAR(3) NOT NULL DEFAULT '',  #나이
        Dim ageDanwi As String 'CHAR(1) NOT NULL DEFAULT '',  #나이 단위
        Dim Cymd As String 'CHAR(8) NOT NULL DEFAULT '',  #변경년월
        Dim Etc1 As String 'CHAR(30) NOT NULL DEFAULT '', #Consumer Price Index=sonew
        Dim Etc2 As String 'CHAR(30) NOT NULL DEFAULT '',
        Dim Etc3 As String 'CHAR(30) NOT NULL DEFAULT '',
        Dim siteCode As String
        Dim Yewe As String
        Dim Bohun As String
        ''' <summary>
        ''' jbDanga, IlDanga and BokDanga are Double, unlike Danga, so this record mixes text and
        ''' numeric prices.
        ''' </summary>
        Dim jbDanga As Double
        Dim IlDanga As Double
        Dim Rarity As String '희귀약

        Dim BokDanga As Double '보험약복합단가 04/24/2014추가
        ''' <summary>
        ''' Not is a reserved word, so this field name carries a leading underscore.
        ''' </summary>
        Dim _Not As String '2013-07-31 추가 오라클 쿼리 생성오류 수정
        '2019-12-13 수정-Etc3,Etc4,Etc5,Etc6 추가-8956
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Gu As String '2017-07-27 양방/한방구분
        Dim equalCode As String '2018-09-13 동일성분코드
        Dim cfixed As String '2020-03-24 수기약가
        Dim Bigo As String '2020-08-24 비고
        Dim Etc7 As String '2020-12-09 비고 수정날짜
        Dim Etc8 As String '2020-12-09 비고 수정날짜
        Dim Etc9 As String '2020-12-09 비고 수정날짜
        Dim Etc10 As String '2020-12-09 비고 수정날짜
        Dim Multiple As String '2020-12-09 배수th
        Dim Gupyeo As String '2021-01-26 구분
    End Structure

    Structure YsRecord
        Dim Code As String 'CHAR(8) NOT NULL DEFAULT '0',                  #코드
        Dim hmCode As String ' CHAR(8) NOT NULL DEFAULT '0',  #품목코드
        Dim Yakgu As String 'CHAR(1) NOT NULL DEFAULT '',  #약구분
        Dim Sutakgu As String 'CHAR(1) NOT NULL DEFAULT '0',  #수탁구분
        Dim Yoyangno As String 'CHAR(6) NOT NULL DEFAULT '0',  #요양 No
        Dim Bunryu As String 'CHAR(1) NOT NULL DEFAULT '0',  #품목구분(약:1,재료:2,행위:3)
        Dim Danwi As String 'CHAR(2) NOT NULL DEFAULT '',  #단위
        Dim DCode As String 'CHAR(10) NOT NULL DEFAULT '',  #D-CODE
        Dim Haesu As String 'CHAR(9) NOT NULL DEFAULT '0',  #해수
        Dim Ilto As String 'CHAR(9) NOT NULL DEFAULT '0',  #일투
        Dim Chongto As String 'CHAR(9) NOT NULL DEFAULT '0',  #총투
        Dim buCode As String 'CHAR(4) NOT NULL DEFAULT '0',  #대표부위
        Dim buBCode As String 'CHAR(6) NOT NULL DEFAULT '0',  #부위별코드
        Dim skCode As String 'CHAR(2) NOT NULL DEFAULT '0',  #복용시간대
        Dim Jungji As String 'VARCHAR(6) NOT NULL DEFAULT '',  #정지
        Dim Yewe As String 'VARCHAR(4) NOT NULL DEFAULT '0',  #규격예제
        Dim gmCode As String ' VARCHAR(4) NOT NULL DEFAULT '',  #급여분류코드
        Dim gmMyung As String 'VARCHAR(70) NOT NULL DEFAULT '',  #급여분류명
        Dim Amp As String ' CHAR(1) NOT NULL DEFAULT '0',  #대소변약
        Dim DayCheck As String 'CHAR(1) NOT NULL DEFAULT '1',  #DayCheck
        Dim HaesuCheck As String 'CHAR(1) NOT NULL DEFAULT '0',  #HaesuCheck
        Dim Yongbup As String 'VARCHAR(30) NOT NULL DEFAULT '',  #용법
        Dim Jobang As String 'VARCHAR(30) NOT NULL DEFAULT '',  #조방
        Dim Chamgo As String 'VARCHAR(60) NOT NULL DEFAULT '',  #참고
        Dim Sungbun As String 'VARCHAR(60) NOT NULL DEFAULT '',  #성분명(일반명)
        Dim Minwg As String ' CHAR(2) NOT NULL DEFAULT '0',  #최소윙크기
        Dim Maxwg As String 'CHAR(2) NOT NULL DEFAULT '',  #최대웡크기
        Dim Addwg As String ' CHAR(1) NOT NULL DEFAULT '',  #증가윙크기
        Dim MinIlto As String 'CHAR(2) NOT NULL DEFAULT '0',  #최소일투수
        Dim AddIlto As String 'CHAR(1) NOT NULL DEFAULT '0',  #증가일투수
        Dim WeChk As String 'CHAR(1) NOT NULL DEFAULT '0',  #WeChk
        Dim Jinchal As String 'VARCHAR(10) NOT NULL DEFAULT '0',  #진찰료 추가내용, c=의사 + 간호사 추가 o = 의사 추가 n = 추가 안함
        ''' <summary>
        ''' MaxIlto and the Childilto fields are String here but Double in hysRecord, so copying
        ''' between the two records needs a conversion.
        ''' </summary>
        Dim MaxIlto As String ' CHAR(3) NOT NULL DEFAULT '0',  #최대일투수
        Dim Jabocntchk As String 'CHAR(1) NOT NULL DEFAULT '0',  #최대일투수
        ''' <summary>
        ''' Bracketed because Class is a reserved word. After a dot the plain name also works, e.g.
        ''' rec.Class.
        ''' </summary>
        Dim [Class] As String 'VARCHAR(100) NOT NULL DEFAULT ''   '중/소분류 클래스 Insert
        Dim Lclass As String
        Dim Mclass As String
        Dim Sclass As String
        Dim Etc1 As String '2013-08-06 추가 ScheduleDrug Table #OUTRTEGH/TREAT/NO-SCHEDULE
        Dim Etc2 As String '2013-08-06 추가 ScheduleDrug Table #TREAT/NO-SCHEDULE
        Dim Etc3 As String '2013-08-06 추가 ScheduleDrug Table #NO-SCHEDULE
        Dim Etc4 As String '2013-07-31 추가 ScheduleDrug Table #마스터코드실제코드값으로
        Dim Etc5 As String '2013-07-31 추가 ScheduleDrug Table #마스터코드실제코드값으로
        Dim Etc6 As String '2013-07-31 추가 ScheduleDrug Table #마스터코드실제코드값으로
        Dim Etc7 As String '2013-07-24 추가 ScheduleDrug Table #원가
        Dim Etc8 As String '2013-07-24 추가 ScheduleDrug Table #재료대
        Dim Etc9 As String '2013-07-24 추가 ScheduleDrug Table #보험사급여
        Dim Etc10 As String '2013-07-24 추가 ScheduleDrug Table #Division
        Dim Etc11 As String '2013-07-24 추가 ScheduleDrug Table #FIXED PRICE
        Dim Etc12 As String '2013-07-24 추가 ScheduleDrug Table #DRUG ACTING
        Dim Etc13 As String '2013-07-24 추가 ScheduleDrug Table #Spclose
        Dim Etc14 As String '2013-07-24 추가 ScheduleDrug Table #비급여
        Dim Etc15 As String '2013-07-24 추가 ScheduleDrug Table #특약제
        Dim Etc16 As String '2013-07-24 추가 ScheduleDrug Table #약품 제조방법
        Dim Etc17 As String '2013-07-24 추가 ScheduleDrug Table #특수재료 적응증
        Dim Etc18 As String '2013-07-24 추가 ScheduleDrug Table #약물상호작용 해혈단백 정보
        Dim Etc19 As String '2013-07-24 추가 ScheduleDrug Table #치조골새싹장 IDENTIFICATION
        Dim Etc20 As String '2013-07-24 추가 ScheduleDrug Table #약물 상소작용
        '2014-01-14 추가 #약물 상세설명/이상반응/주의사항/역가/유효기간/보존방법 추가
        Dim Etc21 As String '#약물 상세설명
        Dim Etc22 As String '#약물 이상반응
        Dim Etc23 As String '#약물 주의사항
        Dim Etc24 As String '#약물 역가
        Dim Etc25 As String '#약물 유효기간
        Dim Etc26 As String '#약물 보존방법
        Dim Etc27 As String 'image 파일명
        Dim Etc28 As String 'image 파일명
        Dim Etc29 As String 'image 파일명
        Dim Etc30 As String 'image 파일명

        Dim Cgmcode As String 'hmYs CHAR(4) NOT NULL DEFAULT '' #Change 급여분류코드
        Dim Cgmmyung As String 'hmYs VARCHAR(70) NOT NULL DEFAULT '' #Change 급여분류명
        Dim NotActing As String 'hmYs CHAR(2) NOT NULL DEFAULT '' #작용비급여
        Dim AcctDept As String 'hmYs CHAR(8) NOT NULL DEFAULT '' #회계부서코드
        Dim AcctMyung As String 'hmYs VARCHAR(60) NOT NULL DEFAULT '' #회계부서명
        Dim ProductCode As String 'hmYs CHAR(20) NOT NULL DEFAULT '' #판매의약품
        Dim Special As String 'hmYs CHAR(3) NOT NULL DEFAULT '' #특수Code
        Dim notBatch As String 'hmYs CHAR(1) NOT NULL DEFAULT '' #일괄투여제외
        Dim Day As String 'hmYs CHAR(1) NOT NULL DEFAULT '' #일단위Check(총수량기재)
        Dim UserName As String 'hmYs VARCHAR(30) NOT NULL DEFAULT '' #UserName
        Dim Spcode As String
        Dim Hchk As String
        Dim Notldrg As String
        Dim Bigup As String
        Dim Bohoon As String
        Dim Notjumsu As String 'char(01)
        Dim Childilto1 As String
        Dim Childilto2 As String
        Dim Childilto3 As String
        Dim Childilto4 As String
        Dim Subchk As String 'char(01)
        Dim Basis As String 'varchar(20)
        '####### View 관련 변수 선언
        Dim yCode As String 'from hmYsYak Table
        Dim hCode As String 'from hmyak Table
        Dim mCode As String 'from hmyak Table
        Dim jkYmd As String
    End Structure

    Structure ccRecord
        Dim Gubun As String
        Dim Code As String
        Dim Bunryu As String
        Dim Myung As String
        Dim Myung2 As String
        Dim Jinchal As String
        Dim UserName As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        ''' <summary>
        ''' nTab is Integer, so ordering by it is numeric. Text fields would order "10" before "9".
        ''' </summary>
        Dim nTab As Integer 'kItem 출력순서
        Dim Name As String  'kItem 종류명
        Dim JinchalName As String
        'hmMcKt Table필드는 Temp Table에서만 사용
        Dim GbSection As String '구분값(중/소/수기)
        ''' <summary>
        ''' In VB.NET the trailing As String types all three names, so Lgroup and Mgroup are String
        ''' and not Object. The same rule applies to the next line.
        ''' </summary>
        Dim Lgroup, Mgroup, Sgroup As String     ' 항목 대/중/소분류,(코드)
        Dim LgroupName, MgroupName, SgroupName As String      '대/중/소분류 명
    End Structure
    Structure hYakgaRecord
        '2014-01-14 추가
        Dim Code As String
        Dim Ymd As String '약가년월 hmayayak    CHAR(8) NOT NULL DEFAULT ''
        Dim Myung As String '약품명
        Dim siteCode As String '약품 site inject/clip/일용/외용/내복....etc (CodeGubun = 253)
        Dim Site As String '약품 site inject/clip/일용/외용/내복....etc
        Dim Danwi As String '약품 단위 AMP/TABLE/AP/AT
        Dim Content As String
        ''' <summary>
        ''' Double here, while YakgaRecord.Danga is String.
        ''' </summary>
        Dim Danga As Double
        Dim oCode As String
        Dim Gubun As String
        Dim Sungbun As String
        Dim Etc1 As String 'hmAyaYakGa table 에는 문자열 static
        Dim Etc2 As String 'hmAyaYakGa table 에는 문자열 static
        Dim Etc3 As String 'hmAyaYakGa table 에는 문자열 static
        Dim Etc4 As String '적용날짜
        Dim Etc5 As String

    End Structure

    Structure hjkRecord
        '2020-01-09추가
        Dim Code As String
        Dim Ymd As String
        Dim yCode As String
        Dim korMyung As String
        Dim engMyung As String
        ''' <summary>
        ''' Tejang is Double here but String in JkRecord.
        ''' </summary>
        Dim Tejang As Double
        Dim boGu As String
        Dim boGasan As String
        Dim jbGu As String
        Dim jbGasan As String
        Dim sjGu As String
        Dim sjGasan As String
        Dim GhCheck As String
        Dim SmCheck As String
        Dim NaiCheck As String
        Dim XrayCheck As String
        Dim MaCheck As String
        Dim yCodeCheck As String
        Dim BoDanga As Double
        Dim BoKDanga As Double
        Dim BoSDanga As Double
        Dim jbDanga As Double
        Dim JbKDanga As Double
        Dim JbSDanga As Double
        Dim IlDanga As Double
        Dim NoinCheck As String 'nohin password잠금
        Dim Extend As String
        Dim Daeche As String
        Dim Username As String
        Dim AddPct As String
        Dim MinusPct As String '2스플릿 다이어로그 다이어로그 증가/감산 적용 %
        Dim Dur As String
        Dim Age As String
        Dim ageDanwi As String
        Dim Etc1 As String 'HmJK
        Dim Etc2 As String 'HmJK
        Dim Etc3 As String 'HmJK
    End Structure

    Structure hysRecord
        Dim Code As String
        Dim hmCode As String
        Dim Yakgu As String
        Dim sutakGu As String
        Dim Yoyangno As String
        Dim Bunryu As String 'char[1]
        Dim Danwi As String
        Dim DCode As String
        Dim Haesu As String
        Dim Ilto As String
        Dim Day As String
        Dim buCode As String
        Dim skCode As String
        Dim Jungji As String
        Dim Yewe As String
        Dim gmCode As String
        Dim Amp As String
        Dim DayCheck As String
        Dim HaesuCheck As String
        Dim Yongbup As String
        Dim Jobang As String
        Dim Chamgo As String
        Dim Sungbun As String
        Dim Username As String
        Dim Minwg As String
        Dim Maxwg As String
        Dim Addwg As String
        Dim MinIlto As String
        Dim AddIlto As String
        Dim WeChk As String
        Dim spCode As String '약품 분류(DA:일반약)
        Dim hChk As String '행위수가여부
        Dim notLDRG As String
        Dim Bigup As String
        Dim boHoon As String
        Dim Jinchal As String
        ''' <summary>
        ''' Double here; YsRecord holds MaxIlto and the Childilto values as String.
        ''' </summary>
        Dim MaxIlto As Double
        Dim notJumsu As String '약품성분 수가에서 제외한
        Dim childIlto1 As Double
        Dim childIlto2 As Double
        Dim childIlto3 As Double
        Dim childIlto4 As Double

        Dim subChk As String '보조약품 여부
        Dim Basis As String

        Dim Etc1 As String 'Schedule Drug
        Dim Etc2 As String '약가
        Dim Etc3 As String  'integer
        Dim Etc4 As String
        Dim Etc5 As String
    End Structure

    '2017-02-07 추가
    Structure mcRecord
        Dim Code As String
        Dim Jinchal As String
        Dim HmCode As String
        Dim Jungji As String
        Dim Myung As String
        Dim UserName As String
        Dim Chk As String
        Dim Bu As String
        Dim grpCheck As String
        ''' <summary>
        ''' As in ccRecord, every name on these two lines is String.
        ''' </summary>
        Dim Lgroup, Mgroup, Sgroup As String     ' 항목 대/중/소분류,(코드)
        Dim LgroupName, MgroupName, SgroupName As String      '대/중/소분류 명
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim Chejil As String
        Dim Bigo As String   'Etc 사용 에러 방지용 cbge 변경
    End Structure

    Structure mccRecord
        ' 그룹 명 관리용
        Dim mcCode As String
        Dim Gubun As String
        ''' <summary>
        ''' Dup is String here but Integer in mceRecord.
        ''' </summary>
        Dim Dup As String
        Dim Myung As String   '분류명
    End Structure

    Structure mceRecord
        Dim Code As String 'CHAR(8) NOT NULL DEFAULT '0',
        Dim Index As String 'CHAR(8) NOT NULL DEFAULT '0',
        Dim ysCode As String 'CHAR(8) NOT NULL DEFAULT '0',
        Dim Yewe As String 'CHAR(8) NOT NULL DEFAULT '0',
        Dim UserName As String 'VARCHAR(30) NOT NULL DEFAULT '',
        '####### 입력데이터
        Dim Gupyeo As String 'char(01)
        Dim ilto As String 'char(09)
        Dim chongto As String 'char(09)
        Dim Haesu As String 'char(09)
        Dim Yongbup As String 'varchar(30)
        Dim Chamgo As String 'varchar(60)
        Dim Etc1 As String '최대용량 등에 활용
        Dim Etc2 As String ' 단위금액 INSERT
        Dim Etc3 As String ' 비율
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        ''' <summary>
        ''' Integer, so it reads 0 when unset.
        ''' </summary>
        Dim Dup As Integer
        '### 2012-02-20 수정 ####
        Dim Secode As String
        Dim Basis As String
        Dim Chim As String '### 치과약품사용도 2012-04-18
        Dim Hyul1 As String '### 2012-10-17  2013-07-23 Etc11->Hyul1 복구
        Dim Hyul2 As String '### 2012-10-17  2013-07-23 Etc12->Hyul2 복구
        Dim Hyul3 As String '### 2012-10-17  2013-07-23 Etc13->Hyul3 복구
    End Structure

    Structure skRecord
        Dim Code As String '    CHAR(4) NOT NULL DEFAULT '',   #시간대 코드
        Dim Ymd As String '   CHAR(8) NOT NULL DEFAULT '',   #처방일
        Dim korMyung As String '   VARCHAR(60) NOT NULL DEFAULT '',   #시간대 한글명
        Dim engMyung As String '   VARCHAR(30) NOT NULL DEFAULT '',   #시간대 영문명
        Dim ChCode As String '  CHAR(2) NOT NULL DEFAULT '',   #색상코드
        Dim Kwamok As String '    VARCHAR(1) NOT NULL DEFAULT '',   #약물투여과목  2013-12-04 변경 VARCHAR2(14)-> VARCHAR2(1)
        Dim Mansung As String '상용여부 char(index)
        Dim SpecialCode As String '스페셜코드 varchar(2)
        Dim Jungji As String '정지코드 char(1)
        Dim UserName As String
        Dim Imperfect As String
        Dim Sex As String
        ''' <summary>
        ''' ageMin and ageMax are text. Compare them after converting to numbers, because as strings
        ''' "10" sorts before "9".
        ''' </summary>
        Dim ageMin As String
        Dim ageMax As String
        Dim NotMain As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
    End Structure

    ' yakgaChangeList 생성자 클래스 수정창에 약가적용이력을 보여준다.
    Structure yakgaChangeListRecord
        Dim yCode As String
        Dim Myung As String
        Dim Site As String
        Dim Fixed As String
        Dim Danwi As String
        Dim Danga As Double
        Dim Junmun As String
        Dim Sungbun As String
        Dim Toyeo As String
        Dim Bunryu As String
        Dim oyCode As String
        Dim ysCode As String
        Dim nysCode As String
        Dim siteCode As String
    End Structure

End Module

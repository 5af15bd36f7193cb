DROP PROCEDURE IF EXISTS PERIOD_PROC001;
DROP PROCEDURE IF EXISTS PED01_PROC001;
DROP PROCEDURE IF EXISTS PED01_PROC002;
DROP PROCEDURE IF EXISTS PED01_PROC003;
DROP PROCEDURE IF EXISTS GET_FUND_NO;
DROP PROCEDURE IF EXISTS CS_CREATE_FUND_NO;
DROP PROCEDURE IF EXISTS PEP01_PROC001;
DROP PROCEDURE IF EXISTS PEP01_PROC002;
DROP PROCEDURE IF EXISTS PEP01_PROC003;
DROP PROCEDURE IF EXISTS PRD03_PROC001;
DROP PROCEDURE IF EXISTS PRD03_PROC002;
DROP PROCEDURE IF EXISTS PRD03_PROC003;
DROP PROCEDURE IF EXISTS PRD05_PROC001;
DROP PROCEDURE IF EXISTS PRP01_PROC001;
DROP PROCEDURE IF EXISTS LEK01_PROC001;
DROP TABLE IF EXISTS CS_EMPLOYEE;
DROP TABLE IF EXISTS CS_EDUCATION;
DROP TABLE IF EXISTS CS_DEPARTMENT;
DROP TABLE IF EXISTS CS_MACHINE_CODE;
DROP TABLE IF EXISTS CS_END_YEAR;
DROP TABLE IF EXISTS CS_PERIOD;
DROP TABLE IF EXISTS CS_PERIOD_SALARY;
DROP TABLE IF EXISTS CS_SAVING;
DROP TABLE IF EXISTS CS_SSO;
DROP TABLE IF EXISTS CS_MASTER;
DROP TABLE IF EXISTS CS_TAX_REDUCT;
DROP TABLE IF EXISTS CS_TAX_REDUCT2;
GO
-- Employee master: PED01, PEP01 and the PCODE lookups; joined by every screen
CREATE TABLE CS_EMPLOYEE (
    PCODE varchar(10) NOT NULL,
    NUMBER varchar(20),
    FIRST_NAME nvarchar(30),
    PNAME nvarchar(100),
    ENG_TITLE varchar(20),
    ENG_NAME varchar(100),
    SEX_FLAG varchar(1),
    GCODE varchar(10),
    GPOSITION nvarchar(100),
    GNAME nvarchar(100),
    YEAR varchar(4),
    BIRTHDAY datetime,
    AGE int,
    ADDRESS nvarchar(200),
    ADDRESS2 nvarchar(200),
    DATE_HIRE1 datetime,
    DATE_HIRE2 datetime,
    ENG_AMT numeric(12,2),
    POS_AMT numeric(12,2),
    ATM_AMT numeric(12,2),
    SALARY numeric(12,2),
    ACCT_NO varchar(20),
    CITIZEN_ID varchar(20),
    TAX_ID varchar(20),
    SW_ID varchar(20),
    ED_CODE varchar(10),
    ED_NAME nvarchar(100),
    CANCEL_FLAG varchar(1),
    OUT_DATE datetime,
    MB_OK_FLAG varchar(1),
    EMPLOYEE_CLASS varchar(1),
    EMPLOYEE_TYPE varchar(1),
    EMPLOYEE_BRANCH varchar(1),
    OWN_FLAG varchar(1),
    FOREIGN_FLAG varchar(1),
    SALARY_FLAG varchar(1),
    OFFICE_FLAG varchar(1),
    HEAD_FLAG varchar(1),
    ATM_FLAG varchar(1),
    MB_FLAG varchar(1),
    FUND_FLAG varchar(1),
    SW_FLAG varchar(1),
    DEP_GCODE varchar(1),
    SEC_GCODE varchar(2),
    SUB_GCODE varchar(3),
    SUB_ED varchar(10),
    FUND_NO varchar(20),
    FUND_DATE datetime,
    RELIGION nvarchar(30),
    MC_CODE varchar(10),
    PHOTO image,
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE)
);
GO
-- Education codes: PED01/PEP01 pick list and the BRANCH of Q10/Q14
CREATE TABLE CS_EDUCATION (
    ED_CODE varchar(10) NOT NULL,
    ED_NAME nvarchar(100),
    BRANCH nvarchar(100),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (ED_CODE)
);
GO
-- Departments: PED01/PEP01 pick list, GLDATA names
CREATE TABLE CS_DEPARTMENT (
    GCODE varchar(10) NOT NULL,
    GNAME nvarchar(100),
    GPOSITION nvarchar(100),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (GCODE)
);
GO
-- Machine codes: PED01 pick list
CREATE TABLE CS_MACHINE_CODE (
    MC_CODE varchar(10) NOT NULL,
    MC_NAME nvarchar(100),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (MC_CODE)
);
GO
-- Year-end salary review per employee and year: LEK01
CREATE TABLE CS_END_YEAR (
    PCODE varchar(10) NOT NULL,
    YEAR varchar(4) NOT NULL,
    OLD_SALARY numeric(12,2),
    OLD_POSITION numeric(12,2),
    HOUR1 numeric(9,2),
    HOUR2 numeric(9,2),
    HOUR3 numeric(9,2),
    HOUR4 numeric(9,2),
    HOUR5 numeric(9,2),
    HOUR6 numeric(9,2),
    ANNUAL_HOUROT numeric(9,2),
    GPOSITION nvarchar(100),
    GNAME nvarchar(100),
    ANNUAL_SALARY numeric(12,2),
    ANNUAL_POSITION numeric(12,2),
    ANNUAL_OT numeric(12,2),
    ANNUAL_MB numeric(12,2),
    ANNUAL_BONUS numeric(12,2),
    ANNUAL_SPECIAL numeric(12,2),
    ANNUAL_YB numeric(12,2),
    ANNUAL_OTHER numeric(12,2),
    ANNUAL_EXTRA numeric(12,2),
    ANNUAL_TOTAL numeric(12,2),
    ANNUAL_TAX numeric(12,2),
    GRADE varchar(5),
    INCREMENT numeric(12,2),
    EXTRA_INCREMENT numeric(12,2),
    NEW_SALARY numeric(12,2),
    NEW_POSITION numeric(12,2),
    CANCEL varchar(1),
    OUT_DATE datetime,
    IN_DATE datetime,
    IN_YEAR varchar(4),
    CANCEL_IN_YEAR varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, YEAR)
);
GO
-- Pay dates of a year: PERIOD
CREATE TABLE CS_PERIOD (
    YEAR varchar(4) NOT NULL,
    PAY_TYPE varchar(1),
    PAY_DATE datetime,
    REMAIN int,
    MONTH int,
    USER_ID varchar(20),
    UPDATE_TIME datetime
);
GO
-- Pay of each employee per pay date and pay type: GLDATA and the payroll screens
CREATE TABLE CS_PERIOD_SALARY (
    PAY_DATE datetime NOT NULL,
    PAY_TYPE varchar(1) NOT NULL,
    PCODE varchar(10) NOT NULL,
    YEAR varchar(4),
    GCODE varchar(10),
    SALARY numeric(12,2),
    LEAVE_DAY numeric(5,2),
    OT_HOUR numeric(7,2),
    OT_INC numeric(12,2),
    OT_PLUS_INC numeric(12,2),
    MB_INC numeric(12,2),
    TOTAL_INC numeric(12,2),
    EXP1 numeric(12,2),
    EXP7 numeric(12,2),
    EXP9 numeric(12,2),
    TAX numeric(12,2),
    NET_INC numeric(12,2),
    LOCK_FLAG varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PAY_DATE, PAY_TYPE, PCODE)
);
GO
-- Provident fund per employee and year: PRD03
CREATE TABLE CS_SAVING (
    PCODE varchar(10) NOT NULL,
    YEAR varchar(4) NOT NULL,
    CANCEL_FLAG varchar(1),
    FUND_TYPE varchar(5),
    FUND_DATE datetime,
    FIVE_DATE datetime,
    FUND_SUM numeric(12,2),
    FUND_INT numeric(12,2),
    PLUS_SUM numeric(12,2),
    PLUS_INT numeric(12,2),
    BF_FUND numeric(12,2),
    BF_PLUS numeric(12,2),
    JAN_FUND numeric(12,2), JAN_PLUS numeric(12,2), JAN_FUND_INT numeric(12,2), JAN_PLUS_INT numeric(12,2),
    FEB_FUND numeric(12,2), FEB_PLUS numeric(12,2), FEB_FUND_INT numeric(12,2), FEB_PLUS_INT numeric(12,2),
    MAR_FUND numeric(12,2), MAR_PLUS numeric(12,2), MAR_FUND_INT numeric(12,2), MAR_PLUS_INT numeric(12,2),
    APR_FUND numeric(12,2), APR_PLUS numeric(12,2), APR_FUND_INT numeric(12,2), APR_PLUS_INT numeric(12,2),
    MAY_FUND numeric(12,2), MAY_PLUS numeric(12,2), MAY_FUND_INT numeric(12,2), MAY_PLUS_INT numeric(12,2),
    JUN_FUND numeric(12,2), JUN_PLUS numeric(12,2), JUN_FUND_INT numeric(12,2), JUN_PLUS_INT numeric(12,2),
    JUL_FUND numeric(12,2), JUL_PLUS numeric(12,2), JUL_FUND_INT numeric(12,2), JUL_PLUS_INT numeric(12,2),
    AUG_FUND numeric(12,2), AUG_PLUS numeric(12,2), AUG_FUND_INT numeric(12,2), AUG_PLUS_INT numeric(12,2),
    SEP_FUND numeric(12,2), SEP_PLUS numeric(12,2), SEP_FUND_INT numeric(12,2), SEP_PLUS_INT numeric(12,2),
    OCT_FUND numeric(12,2), OCT_PLUS numeric(12,2), OCT_FUND_INT numeric(12,2), OCT_PLUS_INT numeric(12,2),
    NOV_FUND numeric(12,2), NOV_PLUS numeric(12,2), NOV_FUND_INT numeric(12,2), NOV_PLUS_INT numeric(12,2),
    DEC_FUND numeric(12,2), DEC_PLUS numeric(12,2), DEC_FUND_INT numeric(12,2), DEC_PLUS_INT numeric(12,2),
    FUND_STATUS varchar(10),
    MONTH int,
    OUT_MONTH varchar(2),
    OUT_YEAR varchar(4),
    BANK_NO varchar(20),
    FUND_NO varchar(20),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, YEAR)
);
GO
-- Social security per employee and year: PRD05
CREATE TABLE CS_SSO (
    PCODE varchar(10) NOT NULL,
    YEAR varchar(4) NOT NULL,
    SW_ID varchar(20),
    BEGIN_DATE datetime,
    END_DATE datetime,
    BOY_WAGE numeric(12,2), BOY_DAY int, BOY_AMT numeric(12,2),
    JAN_WAGE numeric(12,2), JAN_DAY int, JAN_AMT numeric(12,2),
    FEB_WAGE numeric(12,2), FEB_DAY int, FEB_AMT numeric(12,2),
    MAR_WAGE numeric(12,2), MAR_DAY int, MAR_AMT numeric(12,2),
    APR_WAGE numeric(12,2), APR_DAY int, APR_AMT numeric(12,2),
    MAY_WAGE numeric(12,2), MAY_DAY int, MAY_AMT numeric(12,2),
    JUN_WAGE numeric(12,2), JUN_DAY int, JUN_AMT numeric(12,2),
    JUL_WAGE numeric(12,2), JUL_DAY int, JUL_AMT numeric(12,2),
    AUG_WAGE numeric(12,2), AUG_DAY int, AUG_AMT numeric(12,2),
    SEP_WAGE numeric(12,2), SEP_DAY int, SEP_AMT numeric(12,2),
    OCT_WAGE numeric(12,2), OCT_DAY int, OCT_AMT numeric(12,2),
    NOV_WAGE numeric(12,2), NOV_DAY int, NOV_AMT numeric(12,2),
    DEC_WAGE numeric(12,2), DEC_DAY int, DEC_AMT numeric(12,2),
    SW_STATUS varchar(10),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, YEAR)
);
GO
-- Company settings, one row: PRD04 and the payroll screens
CREATE TABLE CS_MASTER (
    EP_NAME_ENG varchar(100),
    EP_NAME_THAI nvarchar(100),
    SW_ID varchar(20),
    SW_PERCENT numeric(5,2),
    TAX_ID varchar(20),
    MB_AMT numeric(12,2),
    USE_FLAG varchar(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);
GO
-- Tax allowances per employee and year: PRP01
CREATE TABLE CS_TAX_REDUCT (
    PCODE varchar(10) NOT NULL,
    YEAR varchar(4) NOT NULL,
    MSTATUS varchar(10),
    MFLAG varchar(10),
    ED_CHD int,
    ND_CHD int,
    INSUR_I numeric(12,2),
    INSUR_M numeric(12,2),
    DONATION numeric(12,2),
    LOAN numeric(12,2),
    FUND numeric(12,2),
    SW_AMT numeric(12,2),
    OTHER2 numeric(12,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, YEAR)
);
GO
-- Spouse and parents of an employee for tax: PRP01
CREATE TABLE CS_TAX_REDUCT2 (
    PCODE varchar(10) NOT NULL,
    M_ID varchar(20),
    M_TAXCODE varchar(20),
    M_FNAME nvarchar(30),
    M_MNAME nvarchar(100),
    M_LNAME nvarchar(100),
    M_YEAR varchar(4),
    M_AMPHUR nvarchar(50),
    M_PROVINCE nvarchar(50),
    MA_AMPHUR nvarchar(50),
    MA_PROVINCE nvarchar(50),
    PIN_FATHER varchar(20),
    PIN_MOTHER varchar(20),
    PIN_FATHER_M varchar(20),
    PIN_MOTHER_M varchar(20),
    PIN_FATHER2 varchar(20),
    PIN_MOTHER2 varchar(20),
    PIN_FATHER_M2 varchar(20),
    PIN_MOTHER_M2 varchar(20),
    CANCEL_FLAG varchar(1),
    CANCEL_DATE datetime,
    HEALTH_AMT numeric(12,2),
    SPORT_AMT numeric(12,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE)
);
GO
-- Starting rows: the company row, departments, education and machine codes
INSERT INTO CS_MASTER (EP_NAME_ENG, EP_NAME_THAI, SW_ID, SW_PERCENT, TAX_ID, MB_AMT, USE_FLAG, USER_ID, UPDATE_TIME)
VALUES ('RENVALIN CO., LTD.', 'บริษัท เรนวาลิน จำกัด', NULL, 5.00, NULL, 500.00, '*', 'SYSTEM', getdate());
INSERT INTO CS_DEPARTMENT (GCODE, GNAME, GPOSITION, CANCEL_FLAG, USER_ID, UPDATE_TIME) VALUES
('1000', 'ฝ่ายบริหาร', 'ผู้จัดการ', NULL, 'SYSTEM', getdate()),
('1100', 'ฝ่ายบัญชี', 'พนักงานบัญชี', NULL, 'SYSTEM', getdate()),
('1200', 'ฝ่ายบุคคล', 'พนักงานบุคคล', NULL, 'SYSTEM', getdate()),
('2000', 'ฝ่ายธุรกิจ', 'พนักงานขาย', NULL, 'SYSTEM', getdate()),
('2001', 'ฝ่ายธุรกิจ', 'พนักงานขาย', NULL, 'SYSTEM', getdate()),
('3000', 'ฝ่ายผลิต', 'พนักงานผลิต', NULL, 'SYSTEM', getdate());
INSERT INTO CS_EDUCATION (ED_CODE, ED_NAME, BRANCH, CANCEL_FLAG, USER_ID, UPDATE_TIME) VALUES
('01', 'ประถมศึกษา', NULL, NULL, 'SYSTEM', getdate()),
('02', 'มัธยมศึกษาตอนต้น', NULL, NULL, 'SYSTEM', getdate()),
('03', 'มัธยมศึกษาตอนปลาย', NULL, NULL, 'SYSTEM', getdate()),
('04', 'ปวช.', 'ช่างกลโรงงาน', NULL, 'SYSTEM', getdate()),
('05', 'ปวส.', 'ช่างไฟฟ้า', NULL, 'SYSTEM', getdate()),
('06', 'ปริญญาตรี', 'บัญชี', NULL, 'SYSTEM', getdate()),
('07', 'ปริญญาโท', 'บริหารธุรกิจ', NULL, 'SYSTEM', getdate());
INSERT INTO CS_MACHINE_CODE (MC_CODE, MC_NAME, CANCEL_FLAG, USER_ID, UPDATE_TIME) VALUES
('M01', 'เครื่องจักร 1', NULL, 'SYSTEM', getdate()),
('M02', 'เครื่องจักร 2', NULL, 'SYSTEM', getdate()),
('M03', 'เครื่องจักร 3', NULL, 'SYSTEM', getdate());
GO
-- PERIOD SaveData: one pay date of the year per grid row, after the year's rows were deleted
CREATE PROCEDURE PERIOD_PROC001
    @p_YEAR varchar(4), @p_PAY_TYPE varchar(1), @p_PAY_DATE datetime, @p_REMAIN int, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_PERIOD (YEAR, PAY_TYPE, PAY_DATE, REMAIN, MONTH, USER_ID, UPDATE_TIME)
SELECT @p_YEAR, @p_PAY_TYPE, @p_PAY_DATE, @p_REMAIN, MONTH(@p_PAY_DATE), @p_USER_ID, getdate();
END
GO
-- PED01 SaveData: action A adds the employee, U updates it
CREATE PROCEDURE PED01_PROC001
    @p_ACTION varchar(1), @p_PCODE varchar(10), @p_NUMBER varchar(20), @p_FIRST_NAME nvarchar(30),
    @p_PNAME nvarchar(100), @p_ENG_TITLE varchar(20), @p_ENG_NAME varchar(100), @p_SEX_FLAG varchar(1),
    @p_GCODE varchar(10), @p_GPOSITION nvarchar(100), @p_GNAME nvarchar(100), @p_YEAR varchar(4),
    @p_BIRTHDAY datetime, @p_ADDRESS nvarchar(200), @p_ADDRESS2 nvarchar(200), @p_DATE_HIRE1 datetime,
    @p_DATE_HIRE2 datetime, @p_ENG_AMT numeric(12,2), @p_POS_AMT numeric(12,2), @p_ATM_AMT numeric(12,2),
    @p_SALARY numeric(12,2), @p_ACCT_NO varchar(20), @p_CITIZEN_ID varchar(20), @p_TAX_ID varchar(20),
    @p_SW_ID varchar(20), @p_ED_CODE varchar(10), @p_ED_NAME nvarchar(100), @p_EMPLOYEE_CLASS varchar(1),
    @p_EMPLOYEE_TYPE varchar(1), @p_OWN_FLAG varchar(1), @p_FOREIGN_FLAG varchar(1), @p_SALARY_FLAG varchar(1),
    @p_OFFICE_FLAG varchar(1), @p_HEAD_FLAG varchar(1), @p_ATM_FLAG varchar(1), @p_MB_FLAG varchar(1),
    @p_FUND_FLAG varchar(1), @p_SW_FLAG varchar(1), @p_DEP_GCODE varchar(1), @p_SEC_GCODE varchar(2),
    @p_SUB_GCODE varchar(3), @p_SUB_ED varchar(10), @p_FUND_DATE datetime, @p_RELIGION nvarchar(30),
    @p_EMPLOYEE_BRANCH varchar(1), @p_CANCEL_FLAG varchar(1), @p_OUT_DATE datetime, @p_MC_CODE varchar(10),
    @P_PHOTO image, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET
    NUMBER = @p_NUMBER, FIRST_NAME = @p_FIRST_NAME, PNAME = @p_PNAME, ENG_TITLE = @p_ENG_TITLE,
    ENG_NAME = @p_ENG_NAME, SEX_FLAG = @p_SEX_FLAG, GCODE = @p_GCODE, GPOSITION = @p_GPOSITION, GNAME = @p_GNAME,
    YEAR = @p_YEAR, BIRTHDAY = @p_BIRTHDAY, ADDRESS = @p_ADDRESS, ADDRESS2 = @p_ADDRESS2, DATE_HIRE1 = @p_DATE_HIRE1,
    DATE_HIRE2 = @p_DATE_HIRE2, ENG_AMT = @p_ENG_AMT, POS_AMT = @p_POS_AMT, ATM_AMT = @p_ATM_AMT, SALARY = @p_SALARY,
    ACCT_NO = @p_ACCT_NO, CITIZEN_ID = @p_CITIZEN_ID, TAX_ID = @p_TAX_ID, SW_ID = @p_SW_ID, ED_CODE = @p_ED_CODE,
    ED_NAME = @p_ED_NAME, EMPLOYEE_CLASS = @p_EMPLOYEE_CLASS, EMPLOYEE_TYPE = @p_EMPLOYEE_TYPE,
    OWN_FLAG = @p_OWN_FLAG, FOREIGN_FLAG = @p_FOREIGN_FLAG, SALARY_FLAG = @p_SALARY_FLAG,
    OFFICE_FLAG = @p_OFFICE_FLAG, HEAD_FLAG = @p_HEAD_FLAG, ATM_FLAG = @p_ATM_FLAG, MB_FLAG = @p_MB_FLAG,
    FUND_FLAG = @p_FUND_FLAG, SW_FLAG = @p_SW_FLAG, DEP_GCODE = @p_DEP_GCODE, SEC_GCODE = @p_SEC_GCODE,
    SUB_GCODE = @p_SUB_GCODE, SUB_ED = @p_SUB_ED, FUND_DATE = @p_FUND_DATE, RELIGION = @p_RELIGION,
    EMPLOYEE_BRANCH = @p_EMPLOYEE_BRANCH, CANCEL_FLAG = @p_CANCEL_FLAG, OUT_DATE = @p_OUT_DATE, MC_CODE = @p_MC_CODE,
    PHOTO = @P_PHOTO, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_ACTION = 'U' AND PCODE = @p_PCODE;
INSERT INTO CS_EMPLOYEE (
    PCODE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG, GCODE, GPOSITION, GNAME, YEAR, BIRTHDAY, ADDRESS,
    ADDRESS2, DATE_HIRE1, DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO, CITIZEN_ID, TAX_ID, SW_ID, ED_CODE,
    ED_NAME, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG, SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG,
    MB_FLAG, FUND_FLAG, SW_FLAG, DEP_GCODE, SEC_GCODE, SUB_GCODE, SUB_ED, FUND_DATE, RELIGION, EMPLOYEE_BRANCH,
    CANCEL_FLAG, OUT_DATE, MC_CODE, PHOTO, USER_ID, UPDATE_TIME)
SELECT
    @p_PCODE, @p_NUMBER, @p_FIRST_NAME, @p_PNAME, @p_ENG_TITLE, @p_ENG_NAME, @p_SEX_FLAG, @p_GCODE, @p_GPOSITION,
    @p_GNAME, @p_YEAR, @p_BIRTHDAY, @p_ADDRESS, @p_ADDRESS2, @p_DATE_HIRE1, @p_DATE_HIRE2, @p_ENG_AMT, @p_POS_AMT,
    @p_ATM_AMT, @p_SALARY, @p_ACCT_NO, @p_CITIZEN_ID, @p_TAX_ID, @p_SW_ID, @p_ED_CODE, @p_ED_NAME, @p_EMPLOYEE_CLASS,
    @p_EMPLOYEE_TYPE, @p_OWN_FLAG, @p_FOREIGN_FLAG, @p_SALARY_FLAG, @p_OFFICE_FLAG, @p_HEAD_FLAG, @p_ATM_FLAG,
    @p_MB_FLAG, @p_FUND_FLAG, @p_SW_FLAG, @p_DEP_GCODE, @p_SEC_GCODE, @p_SUB_GCODE, @p_SUB_ED, @p_FUND_DATE,
    @p_RELIGION, @p_EMPLOYEE_BRANCH, @p_CANCEL_FLAG, @p_OUT_DATE, @p_MC_CODE, @P_PHOTO, @p_USER_ID, getdate()
WHERE @p_ACTION = 'A';
END
GO
-- PED01 DeleteData: marks the employee as left
CREATE PROCEDURE PED01_PROC002
    @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET CANCEL_FLAG = '*', OUT_DATE = COALESCE(OUT_DATE, getdate()), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE;
END
GO
-- PED01 ReUseData: takes the employee back
CREATE PROCEDURE PED01_PROC003
    @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET CANCEL_FLAG = NULL, OUT_DATE = NULL, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE;
END
GO
-- PED01 GetFundNo: the employee's fund number and fund date
CREATE PROCEDURE GET_FUND_NO
    @PCODE varchar(10)
AS
BEGIN
SET NOCOUNT ON;
SELECT FUND_NO, convert(varchar(10), FUND_DATE, 103) FUND_DATE FROM CS_EMPLOYEE WHERE PCODE = @PCODE;
END
GO
-- PED01 BtnCreateFundNo: gives the employee the next fund number and the fund date
-- (the next after the highest all-digit fund number; other fund numbers, e.g. F-10A, are not counted)
CREATE PROCEDURE CS_CREATE_FUND_NO
    @p_PCODE varchar(10), @p_FUND_DATE datetime, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET
    FUND_NO = COALESCE(FUND_NO, (SELECT CAST(1 + COALESCE(MAX(CASE WHEN F.FUND_NO <> ''
        AND REPLACE(TRANSLATE(F.FUND_NO, '0123456789', '##########'), '#', '') = '' THEN CAST(F.FUND_NO AS int) END), 0)
        AS varchar(20)) FROM CS_EMPLOYEE F)),
    FUND_DATE = @p_FUND_DATE, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE;
END
GO
-- PEP01 SaveData: action A adds the employee, U updates it
CREATE PROCEDURE PEP01_PROC001
    @p_ACTION varchar(1), @p_PCODE varchar(10), @p_NUMBER varchar(20), @p_FIRST_NAME nvarchar(30),
    @p_PNAME nvarchar(100), @p_ENG_TITLE varchar(20), @p_ENG_NAME varchar(100), @p_SEX_FLAG varchar(1),
    @p_GCODE varchar(10), @p_GPOSITION nvarchar(100), @p_GNAME nvarchar(100), @p_YEAR varchar(4),
    @p_BIRTHDAY datetime, @p_ADDRESS nvarchar(200), @p_ADDRESS2 nvarchar(200), @p_DATE_HIRE1 datetime,
    @p_DATE_HIRE2 datetime, @p_ENG_AMT numeric(12,2), @p_POS_AMT numeric(12,2), @p_ATM_AMT numeric(12,2),
    @p_SALARY numeric(12,2), @p_ACCT_NO varchar(20), @p_CITIZEN_ID varchar(20), @p_TAX_ID varchar(20),
    @p_SW_ID varchar(20), @p_ED_CODE varchar(10), @p_ED_NAME nvarchar(100), @p_EMPLOYEE_CLASS varchar(1),
    @p_EMPLOYEE_TYPE varchar(1), @p_OWN_FLAG varchar(1), @p_FOREIGN_FLAG varchar(1), @p_SALARY_FLAG varchar(1),
    @p_OFFICE_FLAG varchar(1), @p_HEAD_FLAG varchar(1), @p_ATM_FLAG varchar(1), @p_MB_FLAG varchar(1),
    @p_FUND_FLAG varchar(1), @p_SW_FLAG varchar(1), @p_DEP_GCODE varchar(1), @p_SEC_GCODE varchar(2),
    @p_SUB_GCODE varchar(3), @p_SUB_ED varchar(10), @p_FUND_DATE datetime, @p_RELIGION nvarchar(30),
    @p_EMPLOYEE_BRANCH varchar(1), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET
    NUMBER = @p_NUMBER, FIRST_NAME = @p_FIRST_NAME, PNAME = @p_PNAME, ENG_TITLE = @p_ENG_TITLE,
    ENG_NAME = @p_ENG_NAME, SEX_FLAG = @p_SEX_FLAG, GCODE = @p_GCODE, GPOSITION = @p_GPOSITION, GNAME = @p_GNAME,
    YEAR = @p_YEAR, BIRTHDAY = @p_BIRTHDAY, ADDRESS = @p_ADDRESS, ADDRESS2 = @p_ADDRESS2, DATE_HIRE1 = @p_DATE_HIRE1,
    DATE_HIRE2 = @p_DATE_HIRE2, ENG_AMT = @p_ENG_AMT, POS_AMT = @p_POS_AMT, ATM_AMT = @p_ATM_AMT, SALARY = @p_SALARY,
    ACCT_NO = @p_ACCT_NO, CITIZEN_ID = @p_CITIZEN_ID, TAX_ID = @p_TAX_ID, SW_ID = @p_SW_ID, ED_CODE = @p_ED_CODE,
    ED_NAME = @p_ED_NAME, EMPLOYEE_CLASS = @p_EMPLOYEE_CLASS, EMPLOYEE_TYPE = @p_EMPLOYEE_TYPE,
    OWN_FLAG = @p_OWN_FLAG, FOREIGN_FLAG = @p_FOREIGN_FLAG, SALARY_FLAG = @p_SALARY_FLAG,
    OFFICE_FLAG = @p_OFFICE_FLAG, HEAD_FLAG = @p_HEAD_FLAG, ATM_FLAG = @p_ATM_FLAG, MB_FLAG = @p_MB_FLAG,
    FUND_FLAG = @p_FUND_FLAG, SW_FLAG = @p_SW_FLAG, DEP_GCODE = @p_DEP_GCODE, SEC_GCODE = @p_SEC_GCODE,
    SUB_GCODE = @p_SUB_GCODE, SUB_ED = @p_SUB_ED, FUND_DATE = @p_FUND_DATE, RELIGION = @p_RELIGION,
    EMPLOYEE_BRANCH = @p_EMPLOYEE_BRANCH, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_ACTION = 'U' AND PCODE = @p_PCODE;
INSERT INTO CS_EMPLOYEE (
    PCODE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG, GCODE, GPOSITION, GNAME, YEAR, BIRTHDAY, ADDRESS,
    ADDRESS2, DATE_HIRE1, DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO, CITIZEN_ID, TAX_ID, SW_ID, ED_CODE,
    ED_NAME, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG, SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG,
    MB_FLAG, FUND_FLAG, SW_FLAG, DEP_GCODE, SEC_GCODE, SUB_GCODE, SUB_ED, FUND_DATE, RELIGION, EMPLOYEE_BRANCH,
    USER_ID, UPDATE_TIME)
SELECT
    @p_PCODE, @p_NUMBER, @p_FIRST_NAME, @p_PNAME, @p_ENG_TITLE, @p_ENG_NAME, @p_SEX_FLAG, @p_GCODE, @p_GPOSITION,
    @p_GNAME, @p_YEAR, @p_BIRTHDAY, @p_ADDRESS, @p_ADDRESS2, @p_DATE_HIRE1, @p_DATE_HIRE2, @p_ENG_AMT, @p_POS_AMT,
    @p_ATM_AMT, @p_SALARY, @p_ACCT_NO, @p_CITIZEN_ID, @p_TAX_ID, @p_SW_ID, @p_ED_CODE, @p_ED_NAME, @p_EMPLOYEE_CLASS,
    @p_EMPLOYEE_TYPE, @p_OWN_FLAG, @p_FOREIGN_FLAG, @p_SALARY_FLAG, @p_OFFICE_FLAG, @p_HEAD_FLAG, @p_ATM_FLAG,
    @p_MB_FLAG, @p_FUND_FLAG, @p_SW_FLAG, @p_DEP_GCODE, @p_SEC_GCODE, @p_SUB_GCODE, @p_SUB_ED, @p_FUND_DATE,
    @p_RELIGION, @p_EMPLOYEE_BRANCH, @p_USER_ID, getdate()
WHERE @p_ACTION = 'A';
END
GO
-- PEP01 DeleteData: marks the employee as left
CREATE PROCEDURE PEP01_PROC002
    @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET CANCEL_FLAG = '*', OUT_DATE = COALESCE(OUT_DATE, getdate()), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE;
END
GO
-- PEP01 ReUseData: takes the employee back
CREATE PROCEDURE PEP01_PROC003
    @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET CANCEL_FLAG = NULL, OUT_DATE = NULL, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE;
END
GO
-- PRD03 SaveData: the year's monthly fund amounts, fund number and status; the year's totals follow
CREATE PROCEDURE PRD03_PROC001
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_JAN_FUND numeric(12,2), @p_JAN_PLUS numeric(12,2),
    @p_JAN_FUND_INT numeric(12,2), @p_JAN_PLUS_INT numeric(12,2), @p_FEB_FUND numeric(12,2),
    @p_FEB_PLUS numeric(12,2), @p_FEB_FUND_INT numeric(12,2), @p_FEB_PLUS_INT numeric(12,2),
    @p_MAR_FUND numeric(12,2), @p_MAR_PLUS numeric(12,2), @p_MAR_FUND_INT numeric(12,2),
    @p_MAR_PLUS_INT numeric(12,2), @p_APR_FUND numeric(12,2), @p_APR_PLUS numeric(12,2),
    @p_APR_FUND_INT numeric(12,2), @p_APR_PLUS_INT numeric(12,2), @p_MAY_FUND numeric(12,2),
    @p_MAY_PLUS numeric(12,2), @p_MAY_FUND_INT numeric(12,2), @p_MAY_PLUS_INT numeric(12,2),
    @p_JUN_FUND numeric(12,2), @p_JUN_PLUS numeric(12,2), @p_JUN_FUND_INT numeric(12,2),
    @p_JUN_PLUS_INT numeric(12,2), @p_JUL_FUND numeric(12,2), @p_JUL_PLUS numeric(12,2),
    @p_JUL_FUND_INT numeric(12,2), @p_JUL_PLUS_INT numeric(12,2), @p_AUG_FUND numeric(12,2),
    @p_AUG_PLUS numeric(12,2), @p_AUG_FUND_INT numeric(12,2), @p_AUG_PLUS_INT numeric(12,2),
    @p_SEP_FUND numeric(12,2), @p_SEP_PLUS numeric(12,2), @p_SEP_FUND_INT numeric(12,2),
    @p_SEP_PLUS_INT numeric(12,2), @p_OCT_FUND numeric(12,2), @p_OCT_PLUS numeric(12,2),
    @p_OCT_FUND_INT numeric(12,2), @p_OCT_PLUS_INT numeric(12,2), @p_NOV_FUND numeric(12,2),
    @p_NOV_PLUS numeric(12,2), @p_NOV_FUND_INT numeric(12,2), @p_NOV_PLUS_INT numeric(12,2),
    @p_DEC_FUND numeric(12,2), @p_DEC_PLUS numeric(12,2), @p_DEC_FUND_INT numeric(12,2),
    @p_DEC_PLUS_INT numeric(12,2), @p_FUND_NO varchar(20), @p_FUND_STATUS varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_SAVING SET
    JAN_FUND = @p_JAN_FUND, JAN_PLUS = @p_JAN_PLUS, JAN_FUND_INT = @p_JAN_FUND_INT, JAN_PLUS_INT = @p_JAN_PLUS_INT,
    FEB_FUND = @p_FEB_FUND, FEB_PLUS = @p_FEB_PLUS, FEB_FUND_INT = @p_FEB_FUND_INT, FEB_PLUS_INT = @p_FEB_PLUS_INT,
    MAR_FUND = @p_MAR_FUND, MAR_PLUS = @p_MAR_PLUS, MAR_FUND_INT = @p_MAR_FUND_INT, MAR_PLUS_INT = @p_MAR_PLUS_INT,
    APR_FUND = @p_APR_FUND, APR_PLUS = @p_APR_PLUS, APR_FUND_INT = @p_APR_FUND_INT, APR_PLUS_INT = @p_APR_PLUS_INT,
    MAY_FUND = @p_MAY_FUND, MAY_PLUS = @p_MAY_PLUS, MAY_FUND_INT = @p_MAY_FUND_INT, MAY_PLUS_INT = @p_MAY_PLUS_INT,
    JUN_FUND = @p_JUN_FUND, JUN_PLUS = @p_JUN_PLUS, JUN_FUND_INT = @p_JUN_FUND_INT, JUN_PLUS_INT = @p_JUN_PLUS_INT,
    JUL_FUND = @p_JUL_FUND, JUL_PLUS = @p_JUL_PLUS, JUL_FUND_INT = @p_JUL_FUND_INT, JUL_PLUS_INT = @p_JUL_PLUS_INT,
    AUG_FUND = @p_AUG_FUND, AUG_PLUS = @p_AUG_PLUS, AUG_FUND_INT = @p_AUG_FUND_INT, AUG_PLUS_INT = @p_AUG_PLUS_INT,
    SEP_FUND = @p_SEP_FUND, SEP_PLUS = @p_SEP_PLUS, SEP_FUND_INT = @p_SEP_FUND_INT, SEP_PLUS_INT = @p_SEP_PLUS_INT,
    OCT_FUND = @p_OCT_FUND, OCT_PLUS = @p_OCT_PLUS, OCT_FUND_INT = @p_OCT_FUND_INT, OCT_PLUS_INT = @p_OCT_PLUS_INT,
    NOV_FUND = @p_NOV_FUND, NOV_PLUS = @p_NOV_PLUS, NOV_FUND_INT = @p_NOV_FUND_INT, NOV_PLUS_INT = @p_NOV_PLUS_INT,
    DEC_FUND = @p_DEC_FUND, DEC_PLUS = @p_DEC_PLUS, DEC_FUND_INT = @p_DEC_FUND_INT, DEC_PLUS_INT = @p_DEC_PLUS_INT,
    FUND_NO = @p_FUND_NO, FUND_STATUS = @p_FUND_STATUS, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
UPDATE CS_SAVING SET
    FUND_SUM = COALESCE(JAN_FUND, 0) + COALESCE(FEB_FUND, 0) + COALESCE(MAR_FUND, 0) + COALESCE(APR_FUND, 0) +
    COALESCE(MAY_FUND, 0) + COALESCE(JUN_FUND, 0) + COALESCE(JUL_FUND, 0) + COALESCE(AUG_FUND, 0) +
    COALESCE(SEP_FUND, 0) + COALESCE(OCT_FUND, 0) + COALESCE(NOV_FUND, 0) + COALESCE(DEC_FUND, 0),
    PLUS_SUM = COALESCE(JAN_PLUS, 0) + COALESCE(FEB_PLUS, 0) + COALESCE(MAR_PLUS, 0) + COALESCE(APR_PLUS, 0) +
    COALESCE(MAY_PLUS, 0) + COALESCE(JUN_PLUS, 0) + COALESCE(JUL_PLUS, 0) + COALESCE(AUG_PLUS, 0) +
    COALESCE(SEP_PLUS, 0) + COALESCE(OCT_PLUS, 0) + COALESCE(NOV_PLUS, 0) + COALESCE(DEC_PLUS, 0),
    FUND_INT = COALESCE(JAN_FUND_INT, 0) + COALESCE(FEB_FUND_INT, 0) + COALESCE(MAR_FUND_INT, 0) +
    COALESCE(APR_FUND_INT, 0) + COALESCE(MAY_FUND_INT, 0) + COALESCE(JUN_FUND_INT, 0) + COALESCE(JUL_FUND_INT, 0) +
    COALESCE(AUG_FUND_INT, 0) + COALESCE(SEP_FUND_INT, 0) + COALESCE(OCT_FUND_INT, 0) + COALESCE(NOV_FUND_INT, 0) +
    COALESCE(DEC_FUND_INT, 0),
    PLUS_INT = COALESCE(JAN_PLUS_INT, 0) + COALESCE(FEB_PLUS_INT, 0) + COALESCE(MAR_PLUS_INT, 0) +
    COALESCE(APR_PLUS_INT, 0) + COALESCE(MAY_PLUS_INT, 0) + COALESCE(JUN_PLUS_INT, 0) + COALESCE(JUL_PLUS_INT, 0) +
    COALESCE(AUG_PLUS_INT, 0) + COALESCE(SEP_PLUS_INT, 0) + COALESCE(OCT_PLUS_INT, 0) + COALESCE(NOV_PLUS_INT, 0) +
    COALESCE(DEC_PLUS_INT, 0)
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- PRD03 DeleteData: cancels the year's fund row
CREATE PROCEDURE PRD03_PROC002
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_SAVING SET CANCEL_FLAG = '*', USER_ID = @p_USER_ID, UPDATE_TIME = getdate() WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- PRD03 ReUseData: takes the year's fund row back
CREATE PROCEDURE PRD03_PROC003
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_SAVING SET CANCEL_FLAG = NULL, USER_ID = @p_USER_ID, UPDATE_TIME = getdate() WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- PRD05 SaveData: the employee's social security row of the year (keys arrive untrimmed)
CREATE PROCEDURE PRD05_PROC001
    @p_YEAR varchar(20), @p_PCODE varchar(30), @p_SW_ID varchar(20), @p_SW_STATUS varchar(10), @p_BEGIN_DATE datetime,
    @p_END_DATE datetime, @p_BOY_WAGE numeric(12,2), @p_BOY_DAY int, @p_BOY_AMT numeric(12,2),
    @p_JAN_WAGE numeric(12,2), @p_JAN_DAY int, @p_JAN_AMT numeric(12,2), @p_FEB_WAGE numeric(12,2), @p_FEB_DAY int,
    @p_FEB_AMT numeric(12,2), @p_MAR_WAGE numeric(12,2), @p_MAR_DAY int, @p_MAR_AMT numeric(12,2),
    @p_APR_WAGE numeric(12,2), @p_APR_DAY int, @p_APR_AMT numeric(12,2), @p_MAY_WAGE numeric(12,2), @p_MAY_DAY int,
    @p_MAY_AMT numeric(12,2), @p_JUN_WAGE numeric(12,2), @p_JUN_DAY int, @p_JUN_AMT numeric(12,2),
    @p_JUL_WAGE numeric(12,2), @p_JUL_DAY int, @p_JUL_AMT numeric(12,2), @p_AUG_WAGE numeric(12,2), @p_AUG_DAY int,
    @p_AUG_AMT numeric(12,2), @p_SEP_WAGE numeric(12,2), @p_SEP_DAY int, @p_SEP_AMT numeric(12,2),
    @p_OCT_WAGE numeric(12,2), @p_OCT_DAY int, @p_OCT_AMT numeric(12,2), @p_NOV_WAGE numeric(12,2), @p_NOV_DAY int,
    @p_NOV_AMT numeric(12,2), @p_DEC_WAGE numeric(12,2), @p_DEC_DAY int, @p_DEC_AMT numeric(12,2),
    @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_SSO SET
    SW_ID = @p_SW_ID, SW_STATUS = @p_SW_STATUS, BEGIN_DATE = @p_BEGIN_DATE, END_DATE = @p_END_DATE,
    BOY_WAGE = @p_BOY_WAGE, BOY_DAY = @p_BOY_DAY, BOY_AMT = @p_BOY_AMT, JAN_WAGE = @p_JAN_WAGE, JAN_DAY = @p_JAN_DAY,
    JAN_AMT = @p_JAN_AMT, FEB_WAGE = @p_FEB_WAGE, FEB_DAY = @p_FEB_DAY, FEB_AMT = @p_FEB_AMT, MAR_WAGE = @p_MAR_WAGE,
    MAR_DAY = @p_MAR_DAY, MAR_AMT = @p_MAR_AMT, APR_WAGE = @p_APR_WAGE, APR_DAY = @p_APR_DAY, APR_AMT = @p_APR_AMT,
    MAY_WAGE = @p_MAY_WAGE, MAY_DAY = @p_MAY_DAY, MAY_AMT = @p_MAY_AMT, JUN_WAGE = @p_JUN_WAGE, JUN_DAY = @p_JUN_DAY,
    JUN_AMT = @p_JUN_AMT, JUL_WAGE = @p_JUL_WAGE, JUL_DAY = @p_JUL_DAY, JUL_AMT = @p_JUL_AMT, AUG_WAGE = @p_AUG_WAGE,
    AUG_DAY = @p_AUG_DAY, AUG_AMT = @p_AUG_AMT, SEP_WAGE = @p_SEP_WAGE, SEP_DAY = @p_SEP_DAY, SEP_AMT = @p_SEP_AMT,
    OCT_WAGE = @p_OCT_WAGE, OCT_DAY = @p_OCT_DAY, OCT_AMT = @p_OCT_AMT, NOV_WAGE = @p_NOV_WAGE, NOV_DAY = @p_NOV_DAY,
    NOV_AMT = @p_NOV_AMT, DEC_WAGE = @p_DEC_WAGE, DEC_DAY = @p_DEC_DAY, DEC_AMT = @p_DEC_AMT, USER_ID = @p_USER_ID,
    UPDATE_TIME = getdate()
WHERE PCODE = LTRIM(RTRIM(@p_PCODE)) AND YEAR = LTRIM(RTRIM(@p_YEAR));
END
GO
-- PRP01 SaveData: the year's allowances (CS_TAX_REDUCT) and the employee's family (CS_TAX_REDUCT2)
CREATE PROCEDURE PRP01_PROC001
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_MSTATUS varchar(10), @p_MFLAG varchar(10), @p_ED_CHD int,
    @p_ND_CHD int, @p_INSUR_I numeric(12,2), @p_INSUR_M numeric(12,2), @p_DONATION numeric(12,2),
    @p_LOAN numeric(12,2), @p_FUND numeric(12,2), @p_SW_AMT numeric(12,2),
    @p_M_ID varchar(20), @p_M_TAXCODE varchar(20), @p_M_FNAME nvarchar(30), @p_M_MNAME nvarchar(100),
    @p_M_LNAME nvarchar(100), @p_M_YEAR varchar(4), @p_M_AMPHUR nvarchar(50), @p_M_PROVINCE nvarchar(50),
    @p_MA_AMPHUR nvarchar(50), @p_MA_PROVINCE nvarchar(50), @p_PIN_FATHER varchar(20), @p_PIN_MOTHER varchar(20),
    @p_PIN_FATHER_M varchar(20), @p_PIN_MOTHER_M varchar(20), @p_CANCEL_FLAG varchar(1), @p_PIN_FATHER2 varchar(20),
    @p_PIN_MOTHER2 varchar(20), @p_PIN_FATHER_M2 varchar(20), @p_PIN_MOTHER_M2 varchar(20),
    @p_HEALTH_AMT numeric(12,2), @p_SPORT_AMT numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_TAX_REDUCT SET
    MSTATUS = @p_MSTATUS, MFLAG = @p_MFLAG, ED_CHD = @p_ED_CHD, ND_CHD = @p_ND_CHD, INSUR_I = @p_INSUR_I,
    INSUR_M = @p_INSUR_M, DONATION = @p_DONATION, LOAN = @p_LOAN, FUND = @p_FUND, SW_AMT = @p_SW_AMT,
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
INSERT INTO CS_TAX_REDUCT (
    PCODE, YEAR, MSTATUS, MFLAG, ED_CHD, ND_CHD, INSUR_I, INSUR_M, DONATION, LOAN, FUND, SW_AMT, USER_ID, UPDATE_TIME)
SELECT
    @p_PCODE, @p_YEAR, @p_MSTATUS, @p_MFLAG, @p_ED_CHD, @p_ND_CHD, @p_INSUR_I, @p_INSUR_M, @p_DONATION, @p_LOAN,
    @p_FUND, @p_SW_AMT, @p_USER_ID, getdate()
WHERE NOT EXISTS (SELECT PCODE FROM CS_TAX_REDUCT WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR);
UPDATE CS_TAX_REDUCT2 SET
    M_ID = @p_M_ID, M_TAXCODE = @p_M_TAXCODE, M_FNAME = @p_M_FNAME, M_MNAME = @p_M_MNAME, M_LNAME = @p_M_LNAME,
    M_YEAR = @p_M_YEAR, M_AMPHUR = @p_M_AMPHUR, M_PROVINCE = @p_M_PROVINCE, MA_AMPHUR = @p_MA_AMPHUR,
    MA_PROVINCE = @p_MA_PROVINCE, PIN_FATHER = @p_PIN_FATHER, PIN_MOTHER = @p_PIN_MOTHER,
    PIN_FATHER_M = @p_PIN_FATHER_M, PIN_MOTHER_M = @p_PIN_MOTHER_M, CANCEL_FLAG = @p_CANCEL_FLAG,
    PIN_FATHER2 = @p_PIN_FATHER2, PIN_MOTHER2 = @p_PIN_MOTHER2, PIN_FATHER_M2 = @p_PIN_FATHER_M2,
    PIN_MOTHER_M2 = @p_PIN_MOTHER_M2, HEALTH_AMT = @p_HEALTH_AMT, SPORT_AMT = @p_SPORT_AMT, USER_ID = @p_USER_ID,
    UPDATE_TIME = getdate(),
    CANCEL_DATE = CASE WHEN @p_CANCEL_FLAG IS NULL THEN NULL ELSE COALESCE(CANCEL_DATE, getdate()) END
WHERE PCODE = @p_PCODE;
INSERT INTO CS_TAX_REDUCT2 (
    PCODE, M_ID, M_TAXCODE, M_FNAME, M_MNAME, M_LNAME, M_YEAR, M_AMPHUR, M_PROVINCE, MA_AMPHUR, MA_PROVINCE,
    PIN_FATHER, PIN_MOTHER, PIN_FATHER_M, PIN_MOTHER_M, CANCEL_FLAG, PIN_FATHER2, PIN_MOTHER2, PIN_FATHER_M2,
    PIN_MOTHER_M2, HEALTH_AMT, SPORT_AMT, CANCEL_DATE, USER_ID, UPDATE_TIME)
SELECT
    @p_PCODE, @p_M_ID, @p_M_TAXCODE, @p_M_FNAME, @p_M_MNAME, @p_M_LNAME, @p_M_YEAR, @p_M_AMPHUR, @p_M_PROVINCE,
    @p_MA_AMPHUR, @p_MA_PROVINCE, @p_PIN_FATHER, @p_PIN_MOTHER, @p_PIN_FATHER_M, @p_PIN_MOTHER_M, @p_CANCEL_FLAG,
    @p_PIN_FATHER2, @p_PIN_MOTHER2, @p_PIN_FATHER_M2, @p_PIN_MOTHER_M2, @p_HEALTH_AMT, @p_SPORT_AMT,
    CASE WHEN @p_CANCEL_FLAG IS NULL THEN NULL ELSE getdate() END, @p_USER_ID, getdate()
WHERE NOT EXISTS (SELECT PCODE FROM CS_TAX_REDUCT2 WHERE PCODE = @p_PCODE);
END
GO
-- LEK01 SaveData: the employee's year-end review row
CREATE PROCEDURE LEK01_PROC001
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_OLD_SALARY numeric(12,2), @p_OLD_POSITION numeric(12,2),
    @p_HOUR1 numeric(9,2), @p_HOUR2 numeric(9,2), @p_HOUR3 numeric(9,2), @p_HOUR4 numeric(9,2), @p_HOUR5 numeric(9,2),
    @p_HOUR6 numeric(9,2), @p_ANNUAL_HOUROT numeric(9,2), @p_GPOSITION nvarchar(100), @p_GNAME nvarchar(100),
    @p_ANNUAL_SALARY numeric(12,2), @p_ANNUAL_POSITION numeric(12,2), @p_ANNUAL_OT numeric(12,2),
    @p_ANNUAL_MB numeric(12,2), @p_ANNUAL_BONUS numeric(12,2), @p_ANNUAL_SPECIAL numeric(12,2),
    @p_ANNUAL_YB numeric(12,2), @p_ANNUAL_OTHER numeric(12,2), @p_ANNUAL_EXTRA numeric(12,2),
    @p_ANNUAL_TOTAL numeric(12,2), @p_ANNUAL_TAX numeric(12,2), @p_GRADE varchar(5), @p_INCREMENT numeric(12,2),
    @p_EXTRA_INCREMENT numeric(12,2), @p_NEW_SALARY numeric(12,2), @p_NEW_POSITION numeric(12,2),
    @p_CANCEL varchar(1), @p_OUT_DATE datetime, @p_IN_DATE datetime, @p_IN_YEAR varchar(4),
    @p_CANCEL_IN_YEAR varchar(1), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_END_YEAR SET
    OLD_SALARY = @p_OLD_SALARY, OLD_POSITION = @p_OLD_POSITION, HOUR1 = @p_HOUR1, HOUR2 = @p_HOUR2, HOUR3 = @p_HOUR3,
    HOUR4 = @p_HOUR4, HOUR5 = @p_HOUR5, HOUR6 = @p_HOUR6, ANNUAL_HOUROT = @p_ANNUAL_HOUROT, GPOSITION = @p_GPOSITION,
    GNAME = @p_GNAME, ANNUAL_SALARY = @p_ANNUAL_SALARY, ANNUAL_POSITION = @p_ANNUAL_POSITION,
    ANNUAL_OT = @p_ANNUAL_OT, ANNUAL_MB = @p_ANNUAL_MB, ANNUAL_BONUS = @p_ANNUAL_BONUS,
    ANNUAL_SPECIAL = @p_ANNUAL_SPECIAL, ANNUAL_YB = @p_ANNUAL_YB, ANNUAL_OTHER = @p_ANNUAL_OTHER,
    ANNUAL_EXTRA = @p_ANNUAL_EXTRA, ANNUAL_TOTAL = @p_ANNUAL_TOTAL, ANNUAL_TAX = @p_ANNUAL_TAX, GRADE = @p_GRADE,
    INCREMENT = @p_INCREMENT, EXTRA_INCREMENT = @p_EXTRA_INCREMENT, NEW_SALARY = @p_NEW_SALARY,
    NEW_POSITION = @p_NEW_POSITION, CANCEL = @p_CANCEL, OUT_DATE = @p_OUT_DATE, IN_DATE = @p_IN_DATE,
    IN_YEAR = @p_IN_YEAR, CANCEL_IN_YEAR = @p_CANCEL_IN_YEAR, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- Income tax of a year (PRP03A/B/C/D, PRR47A, PRP46, TAX91): the Revenue Code's schedule on the net income left after the
-- 50 % expense deduction (at most 100,000), the 60,000 personal allowance and the employee's money allowances of the year
DROP FUNCTION IF EXISTS CS_INCOME_TAX;
GO
CREATE FUNCTION dbo.CS_INCOME_TAX(@PCODE varchar(10), @YEAR varchar(4), @INCOME numeric(14,2)) RETURNS numeric(14,2)
AS
BEGIN
RETURN (SELECT ROUND(CASE WHEN N <= 150000 THEN 0
    WHEN N <= 300000 THEN (N - 150000) * 0.05
    WHEN N <= 500000 THEN 7500 + (N - 300000) * 0.10
    WHEN N <= 750000 THEN 27500 + (N - 500000) * 0.15
    WHEN N <= 1000000 THEN 65000 + (N - 750000) * 0.20
    WHEN N <= 2000000 THEN 115000 + (N - 1000000) * 0.25
    WHEN N <= 5000000 THEN 365000 + (N - 2000000) * 0.30
    ELSE 1265000 + (N - 5000000) * 0.35 END, 2)
  FROM (SELECT @INCOME - CASE WHEN @INCOME * 0.5 > 100000 THEN 100000 ELSE @INCOME * 0.5 END - 60000
      - ISNULL((SELECT ISNULL(R.INSUR_I, 0) + ISNULL(R.INSUR_M, 0) + ISNULL(R.DONATION, 0) + ISNULL(R.LOAN, 0)
            + ISNULL(R.FUND, 0) + ISNULL(R.SW_AMT, 0) + ISNULL(R.OTHER2, 0)
          FROM CS_TAX_REDUCT R WHERE R.PCODE = @PCODE AND R.YEAR = @YEAR), 0) AS N) X)
END
GO
-- Social security and the provident fund (PRP13, PRP05, PRP08; SWR02, PRP10 and PRR11D are file screens)
DROP PROCEDURE IF EXISTS PRP13_PROC001;
DROP PROCEDURE IF EXISTS PRP05_PROC001;
DROP PROCEDURE IF EXISTS PRP08_PROC001;
DROP FUNCTION IF EXISTS CS_MONTH_WAGE;
DROP FUNCTION IF EXISTS CS_MONTH_ROWS;
DROP FUNCTION IF EXISTS CS_MONTH_SSO;
DROP FUNCTION IF EXISTS CS_MONTH_FUND;
GO
-- An employee's wage (TOTAL_INC) of the pay-type-0 rows paid in a month of a year
CREATE FUNCTION dbo.CS_MONTH_WAGE(@PCODE varchar(10), @YEAR varchar(4), @MONTH int) RETURNS numeric(12,2)
AS
BEGIN
RETURN (SELECT ISNULL(SUM(TOTAL_INC), 0) FROM CS_PERIOD_SALARY WHERE PCODE = @PCODE AND PAY_TYPE = '0'
    AND YEAR(PAY_DATE) = CAST(@YEAR AS int) AND MONTH(PAY_DATE) = @MONTH)
END
GO
-- An employee's number of pay rows of the pay-type-0 rows paid in a month of a year
CREATE FUNCTION dbo.CS_MONTH_ROWS(@PCODE varchar(10), @YEAR varchar(4), @MONTH int) RETURNS int
AS
BEGIN
RETURN (SELECT COUNT(*) FROM CS_PERIOD_SALARY WHERE PCODE = @PCODE AND PAY_TYPE = '0'
    AND YEAR(PAY_DATE) = CAST(@YEAR AS int) AND MONTH(PAY_DATE) = @MONTH)
END
GO
-- An employee's social security (EXP9) of the pay-type-0 rows paid in a month of a year
CREATE FUNCTION dbo.CS_MONTH_SSO(@PCODE varchar(10), @YEAR varchar(4), @MONTH int) RETURNS numeric(12,2)
AS
BEGIN
RETURN (SELECT ISNULL(SUM(EXP9), 0) FROM CS_PERIOD_SALARY WHERE PCODE = @PCODE AND PAY_TYPE = '0'
    AND YEAR(PAY_DATE) = CAST(@YEAR AS int) AND MONTH(PAY_DATE) = @MONTH)
END
GO
-- An employee's provident fund (EXP7) of the pay-type-0 rows paid in a month of a year
CREATE FUNCTION dbo.CS_MONTH_FUND(@PCODE varchar(10), @YEAR varchar(4), @MONTH int) RETURNS numeric(12,2)
AS
BEGIN
RETURN (SELECT ISNULL(SUM(EXP7), 0) FROM CS_PERIOD_SALARY WHERE PCODE = @PCODE AND PAY_TYPE = '0'
    AND YEAR(PAY_DATE) = CAST(@YEAR AS int) AND MONTH(PAY_DATE) = @MONTH)
END
GO
-- PRP13: the month's wage, pay rows and contribution into the month's columns of each insured employee's CS_SSO row
-- of the year; the row is made with the employee's SW_ID when missing
CREATE PROCEDURE PRP13_PROC001 @p_YEAR varchar(4), @p_MONTH int, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_SSO (PCODE, YEAR, SW_ID, USER_ID, UPDATE_TIME)
SELECT E.PCODE, @p_YEAR, E.SW_ID, @p_USER_ID, getdate() FROM CS_EMPLOYEE E
WHERE E.SW_FLAG = '*' AND NOT EXISTS (SELECT S.PCODE FROM CS_SSO S WHERE S.PCODE = E.PCODE AND S.YEAR = @p_YEAR);
UPDATE CS_SSO SET JAN_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 1), JAN_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 1),
    JAN_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 1), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 1 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET FEB_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 2), FEB_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 2),
    FEB_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 2), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 2 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET MAR_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 3), MAR_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 3),
    MAR_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 3), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 3 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET APR_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 4), APR_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 4),
    APR_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 4), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 4 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET MAY_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 5), MAY_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 5),
    MAY_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 5), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 5 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET JUN_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 6), JUN_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 6),
    JUN_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 6), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 6 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET JUL_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 7), JUL_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 7),
    JUL_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 7), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 7 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET AUG_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 8), AUG_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 8),
    AUG_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 8), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 8 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET SEP_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 9), SEP_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 9),
    SEP_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 9), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 9 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET OCT_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 10), OCT_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 10),
    OCT_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 10), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 10 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET NOV_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 11), NOV_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 11),
    NOV_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 11), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 11 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
UPDATE CS_SSO SET DEC_WAGE = dbo.CS_MONTH_WAGE(PCODE, @p_YEAR, 12), DEC_DAY = dbo.CS_MONTH_ROWS(PCODE, @p_YEAR, 12),
    DEC_AMT = dbo.CS_MONTH_SSO(PCODE, @p_YEAR, 12), USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 12 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
SELECT COUNT(*) AS ROW_COUNT FROM CS_SSO WHERE YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE SW_FLAG = '*');
END
GO
-- PRP05: the month's fund, and the same amount as the company's part, into the month's columns of each member's
-- CS_SAVING row of the year (made with the employee's FUND_NO when missing); the year's sums are added up again as PRD03 does
CREATE PROCEDURE PRP05_PROC001 @p_YEAR varchar(4), @p_MONTH int, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_SAVING (PCODE, YEAR, FUND_NO, USER_ID, UPDATE_TIME)
SELECT E.PCODE, @p_YEAR, E.FUND_NO, @p_USER_ID, getdate() FROM CS_EMPLOYEE E
WHERE E.FUND_FLAG = '*' AND NOT EXISTS (SELECT S.PCODE FROM CS_SAVING S WHERE S.PCODE = E.PCODE AND S.YEAR = @p_YEAR);
UPDATE CS_SAVING SET JAN_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 1), JAN_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 1),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 1 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET FEB_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 2), FEB_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 2),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 2 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET MAR_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 3), MAR_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 3),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 3 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET APR_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 4), APR_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 4),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 4 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET MAY_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 5), MAY_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 5),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 5 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET JUN_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 6), JUN_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 6),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 6 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET JUL_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 7), JUL_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 7),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 7 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET AUG_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 8), AUG_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 8),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 8 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET SEP_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 9), SEP_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 9),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 9 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET OCT_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 10), OCT_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 10),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 10 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET NOV_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 11), NOV_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 11),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 11 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET DEC_FUND = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 12), DEC_PLUS = dbo.CS_MONTH_FUND(PCODE, @p_YEAR, 12),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE @p_MONTH = 12 AND YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
UPDATE CS_SAVING SET
    FUND_SUM = COALESCE(JAN_FUND, 0) + COALESCE(FEB_FUND, 0) + COALESCE(MAR_FUND, 0) + COALESCE(APR_FUND, 0) + COALESCE(MAY_FUND, 0) + COALESCE(JUN_FUND, 0) +
        COALESCE(JUL_FUND, 0) + COALESCE(AUG_FUND, 0) + COALESCE(SEP_FUND, 0) + COALESCE(OCT_FUND, 0) + COALESCE(NOV_FUND, 0) + COALESCE(DEC_FUND, 0),
    PLUS_SUM = COALESCE(JAN_PLUS, 0) + COALESCE(FEB_PLUS, 0) + COALESCE(MAR_PLUS, 0) + COALESCE(APR_PLUS, 0) + COALESCE(MAY_PLUS, 0) + COALESCE(JUN_PLUS, 0) +
        COALESCE(JUL_PLUS, 0) + COALESCE(AUG_PLUS, 0) + COALESCE(SEP_PLUS, 0) + COALESCE(OCT_PLUS, 0) + COALESCE(NOV_PLUS, 0) + COALESCE(DEC_PLUS, 0)
WHERE YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
SELECT COUNT(*) AS ROW_COUNT FROM CS_SAVING WHERE YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE FUND_FLAG = '*');
END
GO
-- PRP08: each employee's FUND_SUM of the year from CS_SAVING into CS_TAX_REDUCT.FUND of the year, making the row when missing
CREATE PROCEDURE PRP08_PROC001 @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_TAX_REDUCT SET
    FUND = (SELECT S.FUND_SUM FROM CS_SAVING S WHERE S.PCODE = CS_TAX_REDUCT.PCODE AND S.YEAR = @p_YEAR),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE YEAR = @p_YEAR AND PCODE IN (SELECT PCODE FROM CS_SAVING WHERE YEAR = @p_YEAR);
INSERT INTO CS_TAX_REDUCT (PCODE, YEAR, FUND, USER_ID, UPDATE_TIME)
SELECT S.PCODE, @p_YEAR, S.FUND_SUM, @p_USER_ID, getdate() FROM CS_SAVING S
WHERE S.YEAR = @p_YEAR AND NOT EXISTS (SELECT T.PCODE FROM CS_TAX_REDUCT T WHERE T.PCODE = S.PCODE AND T.YEAR = @p_YEAR);
SELECT COUNT(*) AS ROW_COUNT FROM CS_SAVING WHERE YEAR = @p_YEAR;
END
GO
-- Salary increases (LEK03, LEK04, LEK10, PRP15, PRP15B, PRP15C, PEP15) and the grade table CS_GRADE
DROP PROCEDURE IF EXISTS LEK03_PROC001;
DROP PROCEDURE IF EXISTS LEK04_PROC001;
DROP PROCEDURE IF EXISTS LEK10_PROC001;
DROP PROCEDURE IF EXISTS PRP15_PROC001;
DROP PROCEDURE IF EXISTS PRP15B_PROC001;
DROP PROCEDURE IF EXISTS PRP15C_PROC001;
DROP PROCEDURE IF EXISTS PEP15_PROC001;
DROP TABLE IF EXISTS CS_GRADE;
GO
-- Grades and the percent of the old salary that each grade adds (PRP15B edits it, PRP15C reads it)
CREATE TABLE CS_GRADE (
    GRADE varchar(5) NOT NULL,
    INCREMENT numeric(5,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (GRADE)
)
GO
-- LEK03: one employee's increase of the year
CREATE PROCEDURE LEK03_PROC001
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_GRADE varchar(5), @p_INCREMENT numeric(12,2),
    @p_EXTRA_INCREMENT numeric(12,2), @p_NEW_SALARY numeric(12,2), @p_NEW_POSITION numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_END_YEAR SET GRADE = @p_GRADE, INCREMENT = @p_INCREMENT, EXTRA_INCREMENT = @p_EXTRA_INCREMENT,
    NEW_SALARY = @p_NEW_SALARY, NEW_POSITION = @p_NEW_POSITION, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- LEK04: the year's rows for employees not cancelled that have none: from the previous year's new salary and position
-- (its old ones where no new one was set), or from the employee master where there is no previous row; rows that
-- exist are left alone. The count comes first: once inserted, the new rows would no longer be told from the old.
CREATE PROCEDURE LEK04_PROC001 @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
SELECT COUNT(*) AS ROW_COUNT FROM CS_EMPLOYEE E
WHERE E.CANCEL_FLAG IS NULL AND NOT EXISTS (SELECT * FROM CS_END_YEAR N WHERE N.PCODE = E.PCODE AND N.YEAR = @p_YEAR);
INSERT INTO CS_END_YEAR (PCODE, YEAR, OLD_SALARY, OLD_POSITION, USER_ID, UPDATE_TIME)
SELECT E.PCODE, @p_YEAR,
    CASE WHEN P.PCODE IS NULL THEN E.SALARY ELSE ISNULL(P.NEW_SALARY, P.OLD_SALARY) END,
    CASE WHEN P.PCODE IS NULL THEN E.POS_AMT ELSE ISNULL(P.NEW_POSITION, P.OLD_POSITION) END, @p_USER_ID, getdate()
FROM CS_EMPLOYEE E LEFT JOIN CS_END_YEAR P ON P.PCODE = E.PCODE AND P.YEAR = CAST(CAST(@p_YEAR AS int) - 1 AS varchar(4))
WHERE E.CANCEL_FLAG IS NULL AND NOT EXISTS (SELECT * FROM CS_END_YEAR N WHERE N.PCODE = E.PCODE AND N.YEAR = @p_YEAR);
END
GO
-- LEK10: the year's new salaries into the employee master
CREATE PROCEDURE LEK10_PROC001 @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_EMPLOYEE SET
    SALARY = (SELECT Y.NEW_SALARY FROM CS_END_YEAR Y WHERE Y.PCODE = CS_EMPLOYEE.PCODE AND Y.YEAR = @p_YEAR),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE EXISTS (SELECT * FROM CS_END_YEAR Y WHERE Y.PCODE = CS_EMPLOYEE.PCODE AND Y.YEAR = @p_YEAR AND Y.NEW_SALARY IS NOT NULL);
SELECT COUNT(*) AS ROW_COUNT FROM CS_EMPLOYEE
WHERE EXISTS (SELECT * FROM CS_END_YEAR Y WHERE Y.PCODE = CS_EMPLOYEE.PCODE AND Y.YEAR = @p_YEAR AND Y.NEW_SALARY IS NOT NULL);
END
GO
-- PRP15: one grid row of the year's grades and increases
CREATE PROCEDURE PRP15_PROC001
    @p_YEAR varchar(4), @p_PCODE varchar(10), @p_GRADE varchar(5), @p_INCREMENT numeric(12,2),
    @p_EXTRA_INCREMENT numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_END_YEAR SET GRADE = @p_GRADE, INCREMENT = @p_INCREMENT, EXTRA_INCREMENT = @p_EXTRA_INCREMENT,
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PCODE = @p_PCODE AND YEAR = @p_YEAR;
END
GO
-- PRP15B: one grade of the table (the screen deletes the old rows first, in the same transaction)
CREATE PROCEDURE PRP15B_PROC001 @p_GRADE varchar(5), @p_INCREMENT numeric(5,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_GRADE (GRADE, INCREMENT, USER_ID, UPDATE_TIME) VALUES (@p_GRADE, @p_INCREMENT, @p_USER_ID, getdate());
END
GO
-- PRP15C: increase = old salary x the grade's percent; rows without a grade of CS_GRADE are left alone
CREATE PROCEDURE PRP15C_PROC001 @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_END_YEAR SET
    INCREMENT = ROUND(OLD_SALARY * (SELECT G.INCREMENT FROM CS_GRADE G WHERE G.GRADE = CS_END_YEAR.GRADE) / 100, 2),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE YEAR = @p_YEAR AND EXISTS (SELECT * FROM CS_GRADE G WHERE G.GRADE = CS_END_YEAR.GRADE);
SELECT COUNT(*) AS ROW_COUNT FROM CS_END_YEAR
WHERE YEAR = @p_YEAR AND EXISTS (SELECT * FROM CS_GRADE G WHERE G.GRADE = CS_END_YEAR.GRADE);
END
GO
-- PEP15: new salary = old salary + increase + extra increase
CREATE PROCEDURE PEP15_PROC001 @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_END_YEAR SET NEW_SALARY = OLD_SALARY + ISNULL(INCREMENT, 0) + ISNULL(EXTRA_INCREMENT, 0),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE YEAR = @p_YEAR;
SELECT COUNT(*) AS ROW_COUNT FROM CS_END_YEAR WHERE YEAR = @p_YEAR;
END
GO
-- Bonus rates (PRP07, PRP16), gross bonus (PRP18), its edit (PRP09) and its tax (PRP03B, PRP03C, PRP03D)
DROP PROCEDURE IF EXISTS PRP07_PROC001;
DROP PROCEDURE IF EXISTS PRP16_PROC001;
DROP PROCEDURE IF EXISTS PRP18_PROC001;
DROP PROCEDURE IF EXISTS PRP09_PROC001;
DROP PROCEDURE IF EXISTS PRP03B_PROC001;
DROP TABLE IF EXISTS CS_BONUS_RATE;
GO
-- Bonus rate per year and pay type (1 bonus, 2 reward, 3 special), in months of salary: PRP07, PRP16, PRP18
CREATE TABLE CS_BONUS_RATE (
    YEAR varchar(4) NOT NULL,
    PAY_TYPE varchar(1) NOT NULL,
    RATE numeric(5,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (YEAR, PAY_TYPE)
);
GO
-- PRP07 SaveData: the year's rates of pay types 1 and 2; a blank rate leaves no row
CREATE PROCEDURE PRP07_PROC001
    @p_YEAR varchar(4), @p_RATE1 numeric(5,2), @p_RATE2 numeric(5,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
DELETE FROM CS_BONUS_RATE WHERE YEAR = @p_YEAR AND PAY_TYPE IN ('1', '2');
INSERT INTO CS_BONUS_RATE (YEAR, PAY_TYPE, RATE, USER_ID, UPDATE_TIME)
SELECT @p_YEAR, '1', @p_RATE1, @p_USER_ID, getdate() WHERE @p_RATE1 IS NOT NULL;
INSERT INTO CS_BONUS_RATE (YEAR, PAY_TYPE, RATE, USER_ID, UPDATE_TIME)
SELECT @p_YEAR, '2', @p_RATE2, @p_USER_ID, getdate() WHERE @p_RATE2 IS NOT NULL;
END
GO
-- PRP16 SaveData: the year's rate of pay type 3; a blank rate leaves no row
CREATE PROCEDURE PRP16_PROC001
    @p_YEAR varchar(4), @p_RATE numeric(5,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
DELETE FROM CS_BONUS_RATE WHERE YEAR = @p_YEAR AND PAY_TYPE = '3';
INSERT INTO CS_BONUS_RATE (YEAR, PAY_TYPE, RATE, USER_ID, UPDATE_TIME)
SELECT @p_YEAR, '3', @p_RATE, @p_USER_ID, getdate() WHERE @p_RATE IS NOT NULL;
END
GO
-- PRP18 process: each active employee's row of the pay date and type, TOTAL_INC = SALARY x the rate of the
-- pay date's year; locked rows are left alone
CREATE PROCEDURE PRP18_PROC001
    @p_PAY_DATE datetime, @p_PAY_TYPE varchar(1), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
DELETE FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND LOCK_FLAG IS NULL;
INSERT INTO CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, GCODE, SALARY, TOTAL_INC, USER_ID, UPDATE_TIME)
SELECT @p_PAY_DATE, @p_PAY_TYPE, E.PCODE, R.YEAR, E.GCODE, E.SALARY, ROUND(ISNULL(E.SALARY, 0) * R.RATE, 2), @p_USER_ID, getdate()
FROM CS_EMPLOYEE E, CS_BONUS_RATE R
WHERE E.CANCEL_FLAG IS NULL AND R.YEAR = CAST(YEAR(@p_PAY_DATE) AS varchar(4)) AND R.PAY_TYPE = @p_PAY_TYPE
  AND NOT EXISTS (SELECT 1 FROM CS_PERIOD_SALARY S WHERE S.PAY_DATE = @p_PAY_DATE AND S.PAY_TYPE = @p_PAY_TYPE AND S.PCODE = E.PCODE);
SELECT COUNT(*) AS ROW_COUNT FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND LOCK_FLAG IS NULL;
END
GO
-- PRP09 SaveData: one grid row's TOTAL_INC; locked rows are left alone
CREATE PROCEDURE PRP09_PROC001
    @p_PAY_DATE datetime, @p_PAY_TYPE varchar(1), @p_PCODE varchar(10), @p_TOTAL_INC numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_PERIOD_SALARY SET TOTAL_INC = @p_TOTAL_INC, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND PCODE = @p_PCODE AND LOCK_FLAG IS NULL;
END
GO
-- PRP03B process (PRP03C: pay type 2, PRP03D: pay type 3): TAX of each bonus row = tax on (yearly salary income + the
-- bonus) - tax on the yearly salary income; yearly salary income = the TOTAL_INC of the employee's latest pay-type-0 row
-- of the year (CS_EMPLOYEE.SALARY when there is none) x the number of pay-type-0 periods of the year in CS_PERIOD;
-- NET_INC = TOTAL_INC - TAX; locked rows are left alone
CREATE PROCEDURE PRP03B_PROC001
    @p_PAY_DATE datetime, @p_PAY_TYPE varchar(1), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_PERIOD_SALARY SET
    TAX = (SELECT dbo.CS_INCOME_TAX(CS_PERIOD_SALARY.PCODE, CS_PERIOD_SALARY.YEAR, X.INC + ISNULL(CS_PERIOD_SALARY.TOTAL_INC, 0))
                - dbo.CS_INCOME_TAX(CS_PERIOD_SALARY.PCODE, CS_PERIOD_SALARY.YEAR, X.INC)
        FROM (SELECT ISNULL((SELECT S.TOTAL_INC FROM CS_PERIOD_SALARY S
                    WHERE S.PCODE = CS_PERIOD_SALARY.PCODE AND S.PAY_TYPE = '0'
                      AND S.PAY_DATE = (SELECT MAX(L.PAY_DATE) FROM CS_PERIOD_SALARY L
                          WHERE L.PCODE = CS_PERIOD_SALARY.PCODE AND L.PAY_TYPE = '0' AND L.YEAR = CS_PERIOD_SALARY.YEAR)),
                  (SELECT ISNULL(E.SALARY, 0) FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE))
              * (SELECT COUNT(*) FROM CS_PERIOD P WHERE P.YEAR = CS_PERIOD_SALARY.YEAR AND P.PAY_TYPE = '0') AS INC) X),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND LOCK_FLAG IS NULL;
UPDATE CS_PERIOD_SALARY SET NET_INC = TOTAL_INC - TAX
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND LOCK_FLAG IS NULL;
SELECT COUNT(*) AS ROW_COUNT FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = @p_PAY_TYPE AND LOCK_FLAG IS NULL;
END
GO
-- The period payroll screens PRD02, PRP02, PRP03A, PRP04, PRP06 and PRP06_LOCK
DROP PROCEDURE IF EXISTS PRD02_PROC001;
DROP PROCEDURE IF EXISTS PRP02_PROC001;
DROP PROCEDURE IF EXISTS PRP03A_PROC001;
DROP PROCEDURE IF EXISTS PRP04_PROC001;
DROP PROCEDURE IF EXISTS PRP06_PROC001;
DROP PROCEDURE IF EXISTS PRP06_LOCK_PROC001;
GO
-- PRD02 SaveData: the employee's salary row of the pay date, replaced (a locked row stays as it is)
CREATE PROCEDURE PRD02_PROC001
    @p_PCODE varchar(10), @p_PAY_DATE datetime, @p_SALARY numeric(12,2), @p_LEAVE_DAY numeric(5,2),
    @p_OT_HOUR numeric(7,2), @p_OT_INC numeric(12,2), @p_OT_PLUS_INC numeric(12,2), @p_MB_INC numeric(12,2),
    @p_TOTAL_INC numeric(12,2), @p_EXP1 numeric(12,2), @p_EXP7 numeric(12,2), @p_EXP9 numeric(12,2),
    @p_TAX numeric(12,2), @p_NET_INC numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
DELETE FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND PCODE = @p_PCODE AND LOCK_FLAG IS NULL;
INSERT INTO CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, GCODE, SALARY, LEAVE_DAY, OT_HOUR, OT_INC, OT_PLUS_INC,
    MB_INC, TOTAL_INC, EXP1, EXP7, EXP9, TAX, NET_INC, USER_ID, UPDATE_TIME)
SELECT @p_PAY_DATE, '0', E.PCODE, CAST(YEAR(@p_PAY_DATE) AS varchar(4)), E.GCODE, @p_SALARY, @p_LEAVE_DAY, @p_OT_HOUR,
    @p_OT_INC, @p_OT_PLUS_INC, @p_MB_INC, @p_TOTAL_INC, @p_EXP1, @p_EXP7, @p_EXP9, @p_TAX, @p_NET_INC, @p_USER_ID, getdate()
FROM CS_EMPLOYEE E
WHERE E.PCODE = @p_PCODE
  AND NOT EXISTS (SELECT PCODE FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND PCODE = @p_PCODE);
END
GO
-- PRP02 SaveData: leave days, OT hours, extra OT and other deduction of one employee for the pay date
CREATE PROCEDURE PRP02_PROC001
    @p_PAY_DATE datetime, @p_PCODE varchar(10), @p_LEAVE_DAY numeric(5,2), @p_OT_HOUR numeric(7,2),
    @p_OT_PLUS_INC numeric(12,2), @p_EXP1 numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, GCODE, SALARY, USER_ID, UPDATE_TIME)
SELECT @p_PAY_DATE, '0', E.PCODE, CAST(YEAR(@p_PAY_DATE) AS varchar(4)), E.GCODE, E.SALARY, @p_USER_ID, getdate()
FROM CS_EMPLOYEE E
WHERE E.PCODE = @p_PCODE
  AND NOT EXISTS (SELECT PCODE FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND PCODE = @p_PCODE);
UPDATE CS_PERIOD_SALARY SET LEAVE_DAY = @p_LEAVE_DAY, OT_HOUR = @p_OT_HOUR, OT_PLUS_INC = @p_OT_PLUS_INC, EXP1 = @p_EXP1,
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND PCODE = @p_PCODE AND LOCK_FLAG IS NULL;
END
GO
-- PRP03A: the pay of the pay date for every active salaried employee; the tax is the year's tax on the period's
-- income times the year's salary periods, divided by that number. Locked rows are left alone.
CREATE PROCEDURE PRP03A_PROC001
    @p_PAY_DATE datetime, @p_FUND_PERCENT numeric(5,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, GCODE, SALARY, USER_ID, UPDATE_TIME)
SELECT @p_PAY_DATE, '0', E.PCODE, CAST(YEAR(@p_PAY_DATE) AS varchar(4)), E.GCODE, E.SALARY, @p_USER_ID, getdate()
FROM CS_EMPLOYEE E
WHERE E.CANCEL_FLAG IS NULL AND E.SALARY_FLAG IS NOT NULL
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0')
  AND NOT EXISTS (SELECT PCODE FROM CS_PERIOD_SALARY S WHERE S.PAY_DATE = @p_PAY_DATE AND S.PAY_TYPE = '0' AND S.PCODE = E.PCODE);
UPDATE CS_PERIOD_SALARY SET
    YEAR = (SELECT MAX(P.YEAR) FROM CS_PERIOD P WHERE P.PAY_DATE = @p_PAY_DATE AND P.PAY_TYPE = '0'),
    SALARY = (SELECT ISNULL(E.SALARY, 0) FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    OT_INC = (SELECT ROUND(ISNULL(CS_PERIOD_SALARY.OT_HOUR, 0) * ISNULL(E.SALARY, 0) / 30 / 8 * 1.5, 2)
        FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    MB_INC = (SELECT CASE WHEN E.MB_FLAG IS NOT NULL AND ISNULL(CS_PERIOD_SALARY.LEAVE_DAY, 0) = 0
        THEN ISNULL((SELECT MAX(M.MB_AMT) FROM CS_MASTER M), 0) ELSE 0 END FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE)
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL
  AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE CANCEL_FLAG IS NULL AND SALARY_FLAG IS NOT NULL)
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0');
UPDATE CS_PERIOD_SALARY SET
    TOTAL_INC = ROUND(SALARY - SALARY / 30 * ISNULL(LEAVE_DAY, 0) + OT_INC + ISNULL(OT_PLUS_INC, 0) + MB_INC, 2)
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL
  AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE CANCEL_FLAG IS NULL AND SALARY_FLAG IS NOT NULL)
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0');
UPDATE CS_PERIOD_SALARY SET
    EXP9 = (SELECT CASE WHEN E.SW_FLAG IS NOT NULL
        THEN ROUND(CS_PERIOD_SALARY.TOTAL_INC * ISNULL((SELECT MAX(M.SW_PERCENT) FROM CS_MASTER M), 0) / 100, 2) ELSE 0 END
        FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    EXP7 = (SELECT CASE WHEN E.FUND_FLAG IS NOT NULL THEN ROUND(CS_PERIOD_SALARY.TOTAL_INC * ISNULL(@p_FUND_PERCENT, 0) / 100, 2)
        ELSE 0 END FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    TAX = ROUND(dbo.CS_INCOME_TAX(PCODE, YEAR, TOTAL_INC * (SELECT COUNT(*) FROM CS_PERIOD P
        WHERE P.YEAR = CS_PERIOD_SALARY.YEAR AND P.PAY_TYPE = '0' AND P.PAY_DATE IS NOT NULL))
        / (SELECT COUNT(*) FROM CS_PERIOD P WHERE P.YEAR = CS_PERIOD_SALARY.YEAR AND P.PAY_TYPE = '0' AND P.PAY_DATE IS NOT NULL), 2)
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL
  AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE CANCEL_FLAG IS NULL AND SALARY_FLAG IS NOT NULL)
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0');
UPDATE CS_PERIOD_SALARY SET
    NET_INC = TOTAL_INC - ISNULL(EXP1, 0) - EXP7 - EXP9 - TAX, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL
  AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE CANCEL_FLAG IS NULL AND SALARY_FLAG IS NOT NULL)
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0');
SELECT COUNT(*) AS ROW_COUNT FROM CS_PERIOD_SALARY
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL
  AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE WHERE CANCEL_FLAG IS NULL AND SALARY_FLAG IS NOT NULL)
  AND EXISTS (SELECT PAY_DATE FROM CS_PERIOD WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0');
END
GO
-- PRP04 SaveData: the edited amounts of one salary row and its net pay (a locked row stays as it is)
CREATE PROCEDURE PRP04_PROC001
    @p_PAY_DATE datetime, @p_PCODE varchar(10), @p_OT_INC numeric(12,2), @p_OT_PLUS_INC numeric(12,2),
    @p_MB_INC numeric(12,2), @p_TOTAL_INC numeric(12,2), @p_EXP1 numeric(12,2), @p_EXP7 numeric(12,2),
    @p_EXP9 numeric(12,2), @p_TAX numeric(12,2), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_PERIOD_SALARY SET OT_INC = @p_OT_INC, OT_PLUS_INC = @p_OT_PLUS_INC, MB_INC = @p_MB_INC, TOTAL_INC = @p_TOTAL_INC,
    EXP1 = @p_EXP1, EXP7 = @p_EXP7, EXP9 = @p_EXP9, TAX = @p_TAX,
    NET_INC = ISNULL(@p_TOTAL_INC, 0) - ISNULL(@p_EXP1, 0) - ISNULL(@p_EXP7, 0) - ISNULL(@p_EXP9, 0) - ISNULL(@p_TAX, 0),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND PCODE = @p_PCODE AND LOCK_FLAG IS NULL;
END
GO
-- PRP06: department and salary of each employee (personnel) into the pay date's unlocked salary rows (accounting)
CREATE PROCEDURE PRP06_PROC001
    @p_PAY_DATE datetime, @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_PERIOD_SALARY SET
    GCODE = (SELECT E.GCODE FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    SALARY = (SELECT E.SALARY FROM CS_EMPLOYEE E WHERE E.PCODE = CS_PERIOD_SALARY.PCODE),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE);
SELECT COUNT(*) AS ROW_COUNT FROM CS_PERIOD_SALARY
WHERE PAY_DATE = @p_PAY_DATE AND PAY_TYPE = '0' AND LOCK_FLAG IS NULL AND PCODE IN (SELECT PCODE FROM CS_EMPLOYEE);
END
GO
-- PRP06_LOCK: sets (flag '*') or clears (NULL) the lock of every row of the pay date
CREATE PROCEDURE PRP06_LOCK_PROC001
    @p_PAY_DATE datetime, @p_LOCK_FLAG varchar(1), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
UPDATE CS_PERIOD_SALARY SET LOCK_FLAG = @p_LOCK_FLAG, USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE PAY_DATE = @p_PAY_DATE;
SELECT COUNT(*) AS ROW_COUNT FROM CS_PERIOD_SALARY WHERE PAY_DATE = @p_PAY_DATE;
END
GO
-- The year's tax totals (PRR47A, PRP11) in CS_TAX_YEAR, which PRR47_2_Report, PRP47 and TAX91 read
DROP PROCEDURE IF EXISTS PRR47A_PROC001;
DROP PROCEDURE IF EXISTS PRP11_PROC001;
DROP TABLE IF EXISTS CS_TAX_YEAR;
GO
CREATE TABLE CS_TAX_YEAR (
    YEAR varchar(4) NOT NULL,
    PCODE varchar(10) NOT NULL,
    TOTAL_WAGE numeric(12,2),
    FUND numeric(12,2),
    SSO numeric(12,2),
    TAX numeric(12,2),
    PRIMARY KEY (YEAR, PCODE)
);
GO
-- PRR47A process: each employee's income, fund, social security and tax of the year's pay rows of all pay types into
-- CS_TAX_REDUCT (FUND, SW_AMT; the row is created when missing) and CS_TAX_YEAR; employees without pay rows keep theirs
CREATE PROCEDURE PRR47A_PROC001
    @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_TAX_REDUCT (PCODE, YEAR, USER_ID, UPDATE_TIME)
SELECT DISTINCT S.PCODE, @p_YEAR, @p_USER_ID, getdate()
FROM CS_PERIOD_SALARY S
WHERE S.YEAR = @p_YEAR
  AND NOT EXISTS (SELECT PCODE FROM CS_TAX_REDUCT R WHERE R.PCODE = S.PCODE AND R.YEAR = @p_YEAR);
UPDATE CS_TAX_REDUCT SET
    FUND = (SELECT ISNULL(SUM(S.EXP7), 0) FROM CS_PERIOD_SALARY S WHERE S.PCODE = CS_TAX_REDUCT.PCODE AND S.YEAR = @p_YEAR),
    SW_AMT = (SELECT ISNULL(SUM(S.EXP9), 0) FROM CS_PERIOD_SALARY S WHERE S.PCODE = CS_TAX_REDUCT.PCODE AND S.YEAR = @p_YEAR),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE YEAR = @p_YEAR AND PCODE IN (SELECT S.PCODE FROM CS_PERIOD_SALARY S WHERE S.YEAR = @p_YEAR);
DELETE FROM CS_TAX_YEAR WHERE YEAR = @p_YEAR AND PCODE IN (SELECT S.PCODE FROM CS_PERIOD_SALARY S WHERE S.YEAR = @p_YEAR);
INSERT INTO CS_TAX_YEAR (YEAR, PCODE, TOTAL_WAGE, FUND, SSO, TAX)
SELECT @p_YEAR, S.PCODE, ISNULL(SUM(S.TOTAL_INC), 0), ISNULL(SUM(S.EXP7), 0), ISNULL(SUM(S.EXP9), 0), ISNULL(SUM(S.TAX), 0)
FROM CS_PERIOD_SALARY S
WHERE S.YEAR = @p_YEAR
GROUP BY S.PCODE;
SELECT COUNT(*) AS ROW_COUNT FROM CS_TAX_YEAR T
WHERE T.YEAR = @p_YEAR AND T.PCODE IN (SELECT S.PCODE FROM CS_PERIOD_SALARY S WHERE S.YEAR = @p_YEAR);
END
GO
-- PRP11 process, year-end: the year's totals as PRR47A makes them, then the year's pay rows are deleted; the count is
-- the number of employees whose totals of the year CS_TAX_YEAR holds
CREATE PROCEDURE PRP11_PROC001
    @p_YEAR varchar(4), @p_USER_ID varchar(20)
AS
BEGIN
SET NOCOUNT ON;
INSERT INTO CS_TAX_REDUCT (PCODE, YEAR, USER_ID, UPDATE_TIME)
SELECT DISTINCT S.PCODE, @p_YEAR, @p_USER_ID, getdate()
FROM CS_PERIOD_SALARY S
WHERE S.YEAR = @p_YEAR
  AND NOT EXISTS (SELECT PCODE FROM CS_TAX_REDUCT R WHERE R.PCODE = S.PCODE AND R.YEAR = @p_YEAR);
UPDATE CS_TAX_REDUCT SET
    FUND = (SELECT ISNULL(SUM(S.EXP7), 0) FROM CS_PERIOD_SALARY S WHERE S.PCODE = CS_TAX_REDUCT.PCODE AND S.YEAR = @p_YEAR),
    SW_AMT = (SELECT ISNULL(SUM(S.EXP9), 0) FROM CS_PERIOD_SALARY S WHERE S.PCODE = CS_TAX_REDUCT.PCODE AND S.YEAR = @p_YEAR),
    USER_ID = @p_USER_ID, UPDATE_TIME = getdate()
WHERE YEAR = @p_YEAR AND PCODE IN (SELECT S.PCODE FROM CS_PERIOD_SALARY S WHERE S.YEAR = @p_YEAR);
DELETE FROM CS_TAX_YEAR WHERE YEAR = @p_YEAR AND PCODE IN (SELECT S.PCODE FROM CS_PERIOD_SALARY S WHERE S.YEAR = @p_YEAR);
INSERT INTO CS_TAX_YEAR (YEAR, PCODE, TOTAL_WAGE, FUND, SSO, TAX)
SELECT @p_YEAR, S.PCODE, ISNULL(SUM(S.TOTAL_INC), 0), ISNULL(SUM(S.EXP7), 0), ISNULL(SUM(S.EXP9), 0), ISNULL(SUM(S.TAX), 0)
FROM CS_PERIOD_SALARY S
WHERE S.YEAR = @p_YEAR
GROUP BY S.PCODE;
DELETE FROM CS_PERIOD_SALARY WHERE YEAR = @p_YEAR;
SELECT COUNT(*) AS ROW_COUNT FROM CS_TAX_YEAR WHERE YEAR = @p_YEAR;
END
GO

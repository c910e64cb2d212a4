-- MkData.mdb: the shop's local database (Access/Jet on Windows). Here the build makes it as an
-- SQLite file in the output folder (stubs/OleDb/OleDb.vbproj: sqlite3 MkData.mdb ".read MkData.sql"),
-- opened by the OleDb stand-in. Types: TEXT (Text, Memo), INT (Long), DOUBLE (Double, Currency),
-- DATETIME (Date/Time, stored 'yyyy-MM-dd HH:mm:ss'), BOOLEAN (Yes/No), and
-- INTEGER PRIMARY KEY AUTOINCREMENT (AutoNumber).

CREATE TABLE AuthorityTable (
  Whether_Charge         TEXT,
  Operator               TEXT,
  Phased                 TEXT,
  Commodity_profits      TEXT,
  Reservation_Management TEXT,
  Return_customers       TEXT,
  Return_visit_details   TEXT,
  Test_set               TEXT,
  Skin_test              TEXT,
  Test_details           TEXT,
  Phased_commission      TEXT,
  Attendance_Management  TEXT,
  Memberstoshop_rates    TEXT,
  Package_recharge       TEXT,
  Export_data            TEXT,
  Employees_filing       TEXT,
  Commission_performance TEXT,
  Wages_registration     TEXT,
  Sales_Statistics       TEXT,
  Commission_details     TEXT,
  Service_commission     TEXT,
  Returns                TEXT
);

CREATE TABLE BONUS_EXCHANGE_HISTORY (
  MEMBER_NO         INT,
  OPERATOR_ID       TEXT,
  EXCHANGE_DATETIME DATETIME,
  BONUS_NUM         TEXT,
  MONEY_NUM         INT,
  Branch_Office1    TEXT
);

CREATE TABLE CHARGE_COUNT (
  CHARGE_COUNT_ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  MEMBER_ID               INT,
  PRODUCT_INFO_ID         INT,
  PRODUCT_NO              TEXT,
  LEAVING_DEAL_TIMES      INT,
  Package_HISTORY_NO      TEXT,
  Recharge_classification TEXT,
  PRODUCT_GROUP_ID        INT,
  Branch_Office1          TEXT,
  Charge_package          DOUBLE
);

CREATE TABLE CHARGE_DETAIL (
  CHARGE_DETAIL_ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  CHARGE_HISTORY_NO       TEXT,
  MEMBER_ID               INT,
  PRODUCT_INFO_ID         INT,
  PRODUCT_NO              TEXT,
  Package_Price           DOUBLE,
  LEAVING_DEAL_TIMES      INT,
  Recharge_classification TEXT,
  PRODUCT_GROUP_ID        TEXT,
  Branch_Office1          TEXT,
  DEAL_TIMES_Money        DOUBLE,
  Owe_Money               DOUBLE
);

CREATE TABLE CHARGE_HISTORY (
  CHARGE_HISTORY_ID     INTEGER PRIMARY KEY AUTOINCREMENT,
  MEMBER_NO             INT,
  CHARGE_HISTORY_NO     TEXT,
  CHARGE_DATETIME       DATETIME,
  CHARGE_NUM            INT,
  BONUS                 DOUBLE,
  LEAVING_DEAL_TIMES    INT,
  SHISHOU_MONEY         DOUBLE,
  Owe_Money             DOUBLE,
  Payment_of_arrears    DOUBLE,
  OPERATOR_ID           TEXT,
  BONUS_Money           DOUBLE,
  DEAL_TIMES_Money      DOUBLE,
  SHOPPING_GUIDE_ID     INT,
  COMMENT               TEXT,
  Branch_Office1        TEXT,
  Package_amount        DOUBLE,
  Charge_packages_money DOUBLE,
  Package_number_of     INT,
  Donated_money         DOUBLE
);

CREATE TABLE check_baseSet (
  baseCountTime    TEXT,
  baseBeginWeekDay TEXT,
  baseBeginDay     TEXT
);

CREATE TABLE check_calc (
  belateTime              INT,
  earlyTime               INT,
  noWorkLog               TEXT,
  noOffdutyLog            TEXT,
  belateByNeglectWorkTime INT,
  earlyByNeglectWorkTime  INT,
  offdutyByPushWorkTime   INT
);

CREATE TABLE check_calcMonery (
  belateMonery DOUBLE,
  earlyMonery  DOUBLE,
  noWorkMonery DOUBLE
);

CREATE TABLE check_classManger (
  checkCount             INT,
  monringStartWorkTime   DATETIME,
  middayOffdutyTime      DATETIME,
  afternoonStartWorkTime DATETIME,
  afternoonOffdutyTime   DATETIME,
  eveningStartWorkTime   DATETIME,
  eveningOffdutyTime     DATETIME
);

CREATE TABLE check_configuration (
  Serial_Number  TEXT,
  Machine_Number TEXT,
  Baud_Rate      INT
);

CREATE TABLE check_log (
  userID    INT,
  checkTime DATETIME,
  userName  TEXT,
  checkType TEXT,
  oneTime   DATETIME,
  twoTime   DATETIME,
  threeTime DATETIME,
  fourTime  DATETIME,
  fiveTime  DATETIME,
  sixTime   DATETIME,
  state     TEXT
);

CREATE TABLE check_templog (
  userId        INT,
  userName      TEXT,
  verifyMode    TEXT,
  date          DATETIME,
  time          DATETIME,
  machineNumber INT
);

CREATE TABLE check_timeScope (
  mStartTime       DATETIME,
  mEndTime         DATETIME,
  mdOffStartTime   DATETIME,
  mdOffEndTime     DATETIME,
  afStartTime      DATETIME,
  afEndTime        DATETIME,
  afOffStartTime   DATETIME,
  afOffEndTime     DATETIME,
  evenStartTime    DATETIME,
  evenEndTime      DATETIME,
  evenOffStartTime DATETIME,
  evenOffEndTime   DATETIME
);

CREATE TABLE Commission_set_up (
  Recharge_amount           TEXT,
  Arrears_to_select         TEXT,
  Points_commission         TEXT,
  Project_commission        TEXT,
  Discount_commission       TEXT,
  Multi_commission          TEXT,
  Commission_classification TEXT,
  Service_commission        TEXT,
  Manual_settlement         TEXT,
  Commission_Password       TEXT,
  Service_employees         TEXT
);

CREATE TABLE Customers_New (
  Customers_ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  Theme                TEXT,
  Member_ID            INT,
  Member_NAME          TEXT,
  Mobile_Number        TEXT,
  Type_Of_Task         TEXT,
  Staff                DOUBLE,
  Revisiting_Time      DATETIME,
  Detailed             TEXT,
  Return_Visit_Results TEXT,
  Status               TEXT,
  OPERATOR_ID          TEXT
);

CREATE TABLE DEAL_DETAIL (
  DEAL_HISTORY_ID     TEXT,
  MEMBER_NO           INT,
  SHOPPING_GUIDE_ID   INT,
  OPERATOR_ID         TEXT,
  SHOPPING_GUIDE_NAME TEXT,
  PRODUCT_INFO_ID     TEXT,
  PRODUCT_NAME        TEXT,
  PRODUCT_GROUP_NAME  TEXT,
  ORIGINAL_PRICE      DOUBLE,
  DEAR_PRICE          DOUBLE,
  BUY_COUNT           INT,
  TOTAL_PRICE         DOUBLE,
  KOUCHU_DEALTIME     INT,
  GET_BONUS           DOUBLE,
  DEAL_DATE           DATETIME,
  Deduct_a_percentage DOUBLE,
  COMMISSION_MONEY    DOUBLE,
  PROPORTIONAL        TEXT,
  PRODUCT_Type        TEXT,
  Purchase_PRICE      DOUBLE,
  Service_No          TEXT,
  Classification      TEXT,
  Charge_package      DOUBLE,
  Payment_category    TEXT,
  PRODUCT_GROUP_ID    TEXT,
  Branch_Office1      TEXT
);

CREATE TABLE DEAL_HISTORY (
  DEAL_HISTORY_ID     TEXT,
  MEMBER_NO           INT,
  OPERATOR_ID         TEXT,
  DEAL_DATETIME       DATETIME,
  DEAL_DATE           DATETIME,
  YINGSHOU_MONEY      DOUBLE,
  SHISHOU_MONEY       DOUBLE,
  YOUHUI_MONEY        DOUBLE,
  SHISHOU_CASH        DOUBLE,
  KOUCHU_CARD_BALANCE DOUBLE,
  KOUCHU_DEALTIME     INT,
  Vouchers            DOUBLE,
  Bank_Card           DOUBLE,
  BONUS               DOUBLE,
  Redeemable_For_Cash DOUBLE,
  Check_1             DOUBLE,
  Deposit             DOUBLE,
  Free_Single         DOUBLE,
  Other               DOUBLE,
  GET_BONUS           DOUBLE,
  PAY_TYPE            TEXT,
  Payment             TEXT,
  SHOPPING_GUIDE_ID   INT,
  Change1             DOUBLE,
  COMMENT             TEXT,
  TOTAL_COMMISSION    DOUBLE,
  Owe_Money           DOUBLE,
  Service_No          TEXT,
  Classification      TEXT,
  Item_Amount         DOUBLE
);

CREATE TABLE Deduct_a_percentage (
  Staff_ID          TEXT,
  CHARGE_HISTORY_NO TEXT,
  Staff_name        TEXT,
  GUIDE_NO          TEXT,
  Staff_DATETIME    DATETIME,
  Input_Amount      DOUBLE,
  Staff_Ratio       DOUBLE,
  Way_Commission    DOUBLE,
  Staff_Settlement  DOUBLE,
  COMMENT           TEXT,
  OPERATOR_ID       TEXT
);

CREATE TABLE Employees_Classified (
  Staff_ID   INTEGER PRIMARY KEY AUTOINCREMENT,
  Classified TEXT
);

CREATE TABLE EVENT_ALERT (
  EVENT_ID     INTEGER PRIMARY KEY AUTOINCREMENT,
  TITLE        TEXT,
  CONTENT      TEXT,
  ALERT_DATE   DATETIME,
  EVENT_STATUS TEXT,
  IS_SMS_ALERT BOOLEAN NOT NULL DEFAULT 0,
  ALERT_MOBILE TEXT,
  MEMBER_ID    INT
);

CREATE TABLE Gifts_INFO (
  GIFTS_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  GIFTS_NO          TEXT,
  Bar_Code          TEXT,
  GIFTS_NAME        TEXT,
  GIFTS_PRICE       DOUBLE,
  Exchange_Integral DOUBLE,
  STOCK_NUM         INT
);

CREATE TABLE MEMBER (
  MEMBER_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  BIRTHDAY_YEAR      DATETIME,
  Calendar_Judgment  TEXT,
  Lunar_Calendar     TEXT,
  MEMBER_NO          TEXT,
  MEMBER_NAME        TEXT,
  TEL                TEXT,
  MOBILE_NO          TEXT,
  EMAIL              TEXT,
  ADDRESS            TEXT,
  BALANCE            DOUBLE,
  BONUS              DOUBLE,
  LEAVING_DEAL_TIMES INT,
  MEMBER_PASSWORD    TEXT,
  Owe_Money          DOUBLE,
  Branch_Office      TEXT,
  Referral_Member_ID INT,
  VALIDITY_DATE      DATETIME,
  MEMBER_STATE       TEXT,
  MEMBER_GRADE_ID    INT,
  SEX                INT,
  IDENTITY_NO        TEXT,
  IDENTITY_TYPE      INT,
  QQ                 TEXT,
  COMPANY            TEXT,
  CUSTOM_C1          TEXT,
  CUSTOM_C2          TEXT,
  CUSTOM_C3          TEXT,
  CUSTOM_C4          TEXT,
  COMMENT            TEXT,
  REG_DATE           DATETIME,
  PAGE_URL           TEXT
);

CREATE TABLE MEMBER_GRADE (
  MEMBER_GRADE_ID  INTEGER PRIMARY KEY AUTOINCREMENT,
  GRADE_NAME       TEXT,
  DISCOUNT_PERCENT DOUBLE
);

CREATE TABLE Member_Reservation (
  Member_Reservation_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  ALERT_DATE            DATETIME,
  MEMBER_NAME           TEXT,
  MOBILE_NO             TEXT,
  MEMBER_NO             TEXT,
  PRODUCT_NAME          TEXT,
  GUIDE_NAME            TEXT,
  EVENT_STATUS          TEXT,
  OPERATOR_ID           TEXT,
  COMMENT               TEXT
);

CREATE TABLE Package_HISTORY (
  PRODUCT_GROUP_ID        TEXT,
  Package_HISTORY_NO      TEXT,
  Member_ID               TEXT,
  FW_Number               TEXT,
  GROUP_NAME              TEXT,
  Paid_in_money           DOUBLE,
  Discount                DOUBLE,
  Subscription_money      DOUBLE,
  Package_number_of       INT,
  Amount_owed             DOUBLE,
  Remarks                 TEXT,
  Recharge_classification TEXT,
  SHOPPING_GUIDE_ID       INT,
  SHOPPING_GUIDE_NAME     TEXT,
  Package_DATE            DATETIME,
  OPERATOR_ID             TEXT,
  Branch_Office1          TEXT
);

CREATE TABLE Package_Schedule (
  data                    DATETIME,
  OPERATOR_ID             TEXT,
  MEMBER_NO               TEXT,
  MEMBER_NAME             TEXT,
  Recharge_classification TEXT,
  Package_HISTORY_NO      TEXT,
  FW_Number               TEXT,
  GROUP_NAME              TEXT,
  Paid_in_money           DOUBLE,
  Discount                DOUBLE,
  Subscription_money      DOUBLE,
  Package_number_of       INT,
  Amount_owed             DOUBLE,
  SHOPPING_GUIDE_NAME     TEXT,
  Remarks                 TEXT,
  PRODUCT_GROUP_ID        TEXT,
  Member_ID               TEXT,
  Branch_Office1          TEXT
);

CREATE TABLE Package_table (
  Package_ID              INTEGER PRIMARY KEY AUTOINCREMENT,
  Member_ID               TEXT,
  PRODUCT_GROUP_ID        INT,
  Recharge_classification TEXT,
  Package_number_of       INT,
  Package_HISTORY_NO      TEXT,
  FW_Number               TEXT,
  GROUP_NAME              TEXT,
  Paid_in_money           DOUBLE,
  Discount                DOUBLE,
  Subscription_money      DOUBLE,
  Amount_owed             DOUBLE,
  Remarks                 TEXT,
  Branch_Office1          TEXT
);

CREATE TABLE Payment_Money (
  Payment_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  Date_Time           DATETIME,
  MEMBER_NO           TEXT,
  MEMBER_NAME         TEXT,
  SHOPPING_GUIDE_ID   TEXT,
  SHOPPING_GUIDE_NAME TEXT,
  Serial_Number       TEXT,
  Amount_Owed         DOUBLE,
  Payment_Of_Arrears  DOUBLE,
  Payment_Balance     DOUBLE,
  Charge_Card_Balance DOUBLE,
  COMMENT             TEXT,
  OPERATOR_ID         TEXT
);

CREATE TABLE Points_Referral_Summary (
  Order_No             TEXT,
  Summary_time         DATETIME,
  MEMBER_NAME          TEXT,
  MEMBER_NO            TEXT,
  Product_Accounts     DOUBLE,
  The_amount_paid      DOUBLE,
  Discount_rate        DOUBLE,
  Total_score_obtained DOUBLE,
  Referral_Member_ID   TEXT,
  Referral_Member_Name TEXT,
  Referral_Points      DOUBLE,
  Referral_Name        TEXT,
  COMMENT              TEXT,
  OPERATOR_ID          TEXT
);

CREATE TABLE Product_Group (
  PRODUCT_GROUP_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  GROUP_NAME       TEXT,
  GROUP_Type       TEXT,
  FW_Number        TEXT
);

CREATE TABLE PRODUCT_INFO (
  PRODUCT_INFO_ID     INTEGER PRIMARY KEY AUTOINCREMENT,
  PRODUCT_NO          TEXT,
  STOCK_NUM           INT,
  Purchase_PRICE      DOUBLE,
  PRODUCT_NAME        TEXT,
  PRODUCT_GROUP_ID    INT,
  SALE_PRICE          DOUBLE,
  Min_STOCK_NUM       INT,
  PRODUCT_Type        TEXT,
  Bar_Code            TEXT,
  Deduct_a_percentage DOUBLE,
  Way_ID              INT,
  STORAGE_UNITS       TEXT
);

CREATE TABLE RecordStorage (
  NO_SINGEL_STORAGE   TEXT,
  STORAGE_DATE        DATETIME,
  STORAGE_NO1         TEXT,
  WAREHOUSE_NO        TEXT,
  STORAGE_WAY         TEXT,
  COMPANY_DEPARTMENTS TEXT,
  PRICE_TOTAL         DOUBLE,
  OPERATOR_ID         TEXT,
  REMARKS             TEXT
);

CREATE TABLE Referral_Points (
  Order_No             TEXT,
  Points_time          DATETIME,
  MEMBER_NO            TEXT,
  MEMBER_NAME          TEXT,
  Product_Number       TEXT,
  Product_Name         TEXT,
  Category             TEXT,
  Quantity             INT,
  Sales_price          DOUBLE,
  Purchase_price       DOUBLE,
  Total_price          DOUBLE,
  Earn_points          DOUBLE,
  Referral_MEMBER_NO   TEXT,
  Referral_MEMBER_Name TEXT,
  Referral_Integral    DOUBLE,
  Referral_NO          TEXT,
  Referral_Name        TEXT,
  COMMENT              TEXT,
  OPERATOR_ID          TEXT
);

CREATE TABLE Replacement_Of_Goods (
  Returns_Order_ID           TEXT,
  MEMBER_NO                  INT,
  MEMBER_NAME                TEXT,
  OPERATOR_ID                TEXT,
  Replacement_time           DATETIME,
  SHOPPING_GUIDE_ID          INT,
  SHOPPING_GUIDE_NAME        TEXT,
  Replacement_Number         TEXT,
  Replacement_name           TEXT,
  Replacement_Classification TEXT,
  Replacement_the_price      DOUBLE,
  Replacement_Paid           DOUBLE,
  Replacement_Quantity       INT,
  Replacement_Total          DOUBLE,
  Returns_classification     TEXT,
  COMMENT                    TEXT
);

CREATE TABLE Return_Of_Goods (
  Returns_Order_ID            TEXT,
  SHOPPING_GUIDE_ID           INT,
  SHOPPING_GUIDE_NAME         TEXT,
  Returns_number              TEXT,
  Returns_name                TEXT,
  Returns_shop_Classification TEXT,
  Returns_the_price           DOUBLE,
  Returns_Nett                TEXT,
  Returns_Quantity            INT,
  Returns_Total               DOUBLE,
  OPERATOR_ID                 TEXT,
  Returns_time                DATETIME,
  MEMBER_NO                   INT,
  MEMBER_NAME                 TEXT,
  PRODUCT_Type                TEXT,
  Ticket_No                   TEXT,
  Returns_Integral            DOUBLE,
  Returns_classification      TEXT,
  Returns                     TEXT,
  COMMENT                     TEXT,
  Branch_Office1              TEXT
);

CREATE TABLE Return_Summary (
  Returns_Order_ID              TEXT,
  MEMBER_NO                     TEXT,
  MEMBER_NAME                   TEXT,
  OPERATOR_ID                   TEXT,
  Returns_time                  DATETIME,
  SHOPPING_GUIDE_ID             INT,
  SHOPPING_GUIDE_NAME           TEXT,
  Be_returned_MONEY             DOUBLE,
  Solid_Back_MONEY              DOUBLE,
  Preferential_MONEY            DOUBLE,
  Returns_Integral              DOUBLE,
  Replacement_the_price         DOUBLE,
  Replacement_Paid              DOUBLE,
  Replacement_Total             DOUBLE,
  Replacement_Integral          DOUBLE,
  Replacement_Difference        DOUBLE,
  Replacement_Points_Difference DOUBLE,
  Total_Receivables             DOUBLE,
  Total_Paid                    DOUBLE,
  Keep_The_Change               DOUBLE,
  Prepaid_Card                  DOUBLE,
  Ticket_No                     TEXT,
  Points_deductions             DOUBLE,
  Returns_classification        TEXT,
  Deduction_Money               DOUBLE,
  COMMENT                       TEXT
);

CREATE TABLE Service_Commission (
  CHARGE_HISTORY_NO     TEXT,
  Service_No            TEXT,
  Staff_ID              INT,
  GUIDE_NAME            TEXT,
  GUIDE_NO              TEXT,
  PRODUCT_NO            TEXT,
  PRODUCT_NAME          TEXT,
  GROUP_NAME            TEXT,
  SALE_PRICE            DOUBLE,
  BUY_COUNT             INT,
  Total_Amount          DOUBLE,
  Service_Amount        DOUBLE,
  Commission_percentage DOUBLE,
  Classification        TEXT,
  COMMENT               TEXT,
  Service_DATETIME      DATETIME,
  MEMBER_NAME           TEXT,
  MEMBER_ID             INT,
  Commission_Type       TEXT,
  OPERATOR_ID           TEXT
);

CREATE TABLE SHOPPING_GUIDE (
  GUIDE_ID               INTEGER PRIMARY KEY AUTOINCREMENT,
  GUIDE_NAME             TEXT,
  GUIDE_NO               TEXT,
  DUTIES_FIELD           TEXT,
  Staff_ID               TEXT,
  GENDER_FIELD           INT,
  TEL_FIELD              TEXT,
  STAFF_WAGE             DOUBLE,
  INSTANT_COMMUNICATIONS TEXT,
  ID_FIELD               TEXT,
  STAFF_DATE             DATETIME,
  INTO_THE_STORE         DATETIME,
  E_MAIL                 TEXT,
  ADDRESS_FIELD          TEXT,
  REMARKS_FIELD          TEXT,
  Commission_type        DOUBLE,
  Amount                 DOUBLE,
  A_fixed_amount         DOUBLE,
  Consumption_Category   DOUBLE,
  Consumer_Commission    DOUBLE
);

CREATE TABLE Skin_test_records (
  Records_ID             INTEGER PRIMARY KEY AUTOINCREMENT,
  Identifier             TEXT,
  ID                     TEXT,
  MEMBER_ID              TEXT,
  MEMBER_NO              TEXT,
  MEMBER_NAME            TEXT,
  SEX                    TEXT,
  MOBILE_NO              TEXT,
  TEL                    TEXT,
  Skin_Part              TEXT,
  Skin_Content           TEXT,
  Summarize_the_contents TEXT,
  Test_Date              DATETIME,
  GUIDE_NO               TEXT,
  Testers                TEXT,
  OPERATOR_ID            TEXT
);

CREATE TABLE Skin_Test_Table (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  Skin_Part TEXT,
  Test_ID   TEXT
);

CREATE TABLE SMS_SEND_HISTORY (
  RECEIVE_MOBILE_NO       TEXT,
  SEND_DATETIME           DATETIME,
  MOBILE_NUM              INT,
  SEND_NUM                INT,
  SMS_CONTENT             TEXT,
  SMS_CONTENT_LENGTH      INT,
  SMS_TYPE                TEXT,
  OPERATOR_ID             TEXT,
  Platform_Classification TEXT,
  Send_Status             TEXT
);

CREATE TABLE Stage_Classification (
  Stage_ID              INTEGER PRIMARY KEY AUTOINCREMENT,
  Starting_Vlue         DOUBLE,
  Maximum               DOUBLE,
  Commission_Percentage DOUBLE
);

CREATE TABLE StorageList (
  NO_SINGEL_STORAGE TEXT,
  STORAGE_NO        TEXT,
  GOODS_NAME        TEXT,
  GOODS_CATEGORIES  TEXT,
  STORAGE_PRICE     DOUBLE,
  STORAGE_UNITS     TEXT,
  GOODS_QUANTITY    INT,
  Purchase_PRICE    DOUBLE
);

-- The operator screens (CaoZuoYuanSet, CaoZuoYuanSet2) show a row's column 0 as the operator: ADMIN_ID first.
CREATE TABLE sys_admin (
  ADMIN_ID       TEXT,
  ADMIN_PASSWORD TEXT,
  ADMIN_RIGHT    TEXT
);

CREATE TABLE SYS_INFO (
  SMS_SEND_NAME         TEXT,
  SMS_Platform          TEXT,
  SMS_ACCOUT            TEXT,
  SMS_PASSWORD          TEXT,
  Reg_No                TEXT,
  PRINT_REPORT_NUM      INT,
  IS_SEND_NEWMEMBER_SMS TEXT,
  REPORT_TEL            TEXT,
  REPORT_ADDRESS        TEXT,
  REPORT_TITLE          TEXT,
  BONUS_RATIO           DOUBLE,
  BONUSTOMONEY_RATIO    DOUBLE,
  Redeem_Money          DOUBLE,
  Question_prompts      TEXT,
  Question_to_answer    TEXT,
  CAN_MODIFI_BONUS      TEXT,
  CAN_MODIFI_MONEY      TEXT,
  CAN_MODIFI_DISCOUNT   TEXT,
  Member_Reservation    TEXT,
  Openthebox            TEXT,
  RechargeCommission    TEXT,
  ServiceCommission     TEXT,
  Automatic_Buy         TEXT,
  Redeem_open           TEXT,
  Cross_Shop            TEXT,
  PAY_TYPE              TEXT,
  CARD_TYPE             TEXT,
  IS_SEND_DEAL_SMS      TEXT,
  IS_SEND_CHARGE_SMS    TEXT,
  ValDate               TEXT,
  UserType              TEXT,
  MAC                   TEXT,
  DATE1                 DATETIME,
  DAYS                  INT,
  Is_updata             BOOLEAN NOT NULL DEFAULT 0,
  Is_AutoFrom           BOOLEAN NOT NULL DEFAULT 0,
  Is_STOCK              BOOLEAN NOT NULL DEFAULT 0,
  Is_Birthday           BOOLEAN NOT NULL DEFAULT 0,
  Is_Event              BOOLEAN NOT NULL DEFAULT 0,
  Is_Bark               BOOLEAN NOT NULL DEFAULT 0,
  Is_OnLine             BOOLEAN NOT NULL DEFAULT 0,
  Is_Reservation        BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE Sys_SendData (
  Sys_SendData_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SendData        TEXT,
  AddDate         DATETIME,
  IsSend          INT,
  MemberType      TEXT,
  Head_Office     TEXT,
  Branch_Office   TEXT
);

CREATE TABLE TelShow (
  MEMBER_NAME TEXT,
  TelNo       TEXT,
  TelDate     DATETIME
);

CREATE TABLE Test_Content (
  Test_ID      INTEGER PRIMARY KEY AUTOINCREMENT,
  ID           INT,
  Skin_Content TEXT
);

CREATE TABLE Trade_discounts (
  discounts_ID   INTEGER PRIMARY KEY AUTOINCREMENT,
  Initial_amount DOUBLE,
  End_money      DOUBLE,
  Discount       DOUBLE
);

CREATE TABLE WAGE_REGISTRATION (
  WAGE__ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  GUIDE_NO         TEXT,
  GUIDE_NAME       TEXT,
  DUTIES_FIELD     TEXT,
  STAFF_WAGE       DOUBLE,
  AMOUNT_WAGE      DOUBLE,
  DATE_WAGE        DATETIME,
  DATE_TERMINATION DATETIME,
  OPERATOR         TEXT,
  REMARKS          TEXT
);

-- Saved queries. Where two joined tables have a field of the same name, Jet names the output
-- column "T.field" (read as dr("MEMBER.MEMBER_NO"), filtered as MEMBER.MEMBER_NO: JetSql.vb maps
-- that to the column).

CREATE VIEW View_Member AS
SELECT MEMBER.*, MEMBER_GRADE.GRADE_NAME,
  CASE MEMBER.SEX WHEN 0 THEN '男' WHEN 1 THEN '女' ELSE '' END AS SEXName
FROM MEMBER LEFT JOIN MEMBER_GRADE ON MEMBER.MEMBER_GRADE_ID = MEMBER_GRADE.MEMBER_GRADE_ID;

CREATE VIEW View_PRODUCT_INFO AS
SELECT PRODUCT_INFO.*, Product_Group.GROUP_NAME, Product_Group.FW_Number
FROM PRODUCT_INFO LEFT JOIN Product_Group ON PRODUCT_INFO.PRODUCT_GROUP_ID = Product_Group.PRODUCT_GROUP_ID;

CREATE VIEW View_CHARGE_COUNT AS
SELECT CHARGE_COUNT.*, PRODUCT_INFO.PRODUCT_NAME, PRODUCT_INFO.Purchase_PRICE, PRODUCT_INFO.SALE_PRICE, PRODUCT_INFO.STOCK_NUM
FROM CHARGE_COUNT LEFT JOIN PRODUCT_INFO ON CHARGE_COUNT.PRODUCT_INFO_ID = PRODUCT_INFO.PRODUCT_INFO_ID;

CREATE VIEW View_Charge_History AS
SELECT CHARGE_HISTORY.CHARGE_HISTORY_ID, CHARGE_HISTORY.MEMBER_NO AS "CHARGE_HISTORY.MEMBER_NO",
  CHARGE_HISTORY.CHARGE_HISTORY_NO, CHARGE_HISTORY.CHARGE_DATETIME, CHARGE_HISTORY.CHARGE_NUM, CHARGE_HISTORY.BONUS,
  CHARGE_HISTORY.LEAVING_DEAL_TIMES, CHARGE_HISTORY.SHISHOU_MONEY, CHARGE_HISTORY.Owe_Money, CHARGE_HISTORY.Payment_of_arrears,
  CHARGE_HISTORY.OPERATOR_ID, CHARGE_HISTORY.BONUS_Money, CHARGE_HISTORY.DEAL_TIMES_Money, CHARGE_HISTORY.SHOPPING_GUIDE_ID,
  CHARGE_HISTORY.COMMENT, CHARGE_HISTORY.Branch_Office1, CHARGE_HISTORY.Package_amount, CHARGE_HISTORY.Charge_packages_money,
  CHARGE_HISTORY.Package_number_of, CHARGE_HISTORY.Donated_money,
  MEMBER.MEMBER_NO AS "MEMBER.MEMBER_NO", MEMBER.MEMBER_NAME
FROM CHARGE_HISTORY LEFT JOIN MEMBER ON CHARGE_HISTORY.MEMBER_NO = MEMBER.MEMBER_ID;

CREATE VIEW View_Charge_Detail AS
SELECT CHARGE_DETAIL.*, CHARGE_DETAIL.Package_Price AS Charge_package,
  CHARGE_HISTORY.CHARGE_DATETIME, CHARGE_HISTORY.OPERATOR_ID, CHARGE_HISTORY.COMMENT,
  MEMBER.MEMBER_NO, MEMBER.MEMBER_NAME, PRODUCT_INFO.PRODUCT_NAME, Product_Group.GROUP_NAME, SHOPPING_GUIDE.GUIDE_NAME
FROM CHARGE_DETAIL INNER JOIN CHARGE_HISTORY ON CHARGE_DETAIL.CHARGE_HISTORY_NO = CHARGE_HISTORY.CHARGE_HISTORY_NO
  LEFT JOIN MEMBER ON CHARGE_DETAIL.MEMBER_ID = MEMBER.MEMBER_ID
  LEFT JOIN PRODUCT_INFO ON CHARGE_DETAIL.PRODUCT_INFO_ID = PRODUCT_INFO.PRODUCT_INFO_ID
  LEFT JOIN Product_Group ON CHARGE_DETAIL.PRODUCT_GROUP_ID = Product_Group.PRODUCT_GROUP_ID
  LEFT JOIN SHOPPING_GUIDE ON CHARGE_HISTORY.SHOPPING_GUIDE_ID = SHOPPING_GUIDE.GUIDE_ID;

CREATE VIEW View_DEAL_HISTORY AS
SELECT DEAL_HISTORY.DEAL_HISTORY_ID, DEAL_HISTORY.MEMBER_NO AS "DEAL_HISTORY.MEMBER_NO", DEAL_HISTORY.OPERATOR_ID,
  DEAL_HISTORY.DEAL_DATETIME, DEAL_HISTORY.DEAL_DATE, DEAL_HISTORY.YINGSHOU_MONEY, DEAL_HISTORY.SHISHOU_MONEY,
  DEAL_HISTORY.YOUHUI_MONEY, DEAL_HISTORY.SHISHOU_CASH, DEAL_HISTORY.KOUCHU_CARD_BALANCE, DEAL_HISTORY.KOUCHU_DEALTIME,
  DEAL_HISTORY.Vouchers, DEAL_HISTORY.Bank_Card, DEAL_HISTORY.BONUS, DEAL_HISTORY.Redeemable_For_Cash, DEAL_HISTORY.Check_1,
  DEAL_HISTORY.Deposit, DEAL_HISTORY.Free_Single, DEAL_HISTORY.Other, DEAL_HISTORY.GET_BONUS, DEAL_HISTORY.PAY_TYPE,
  DEAL_HISTORY.Payment, DEAL_HISTORY.SHOPPING_GUIDE_ID, DEAL_HISTORY.Change1, DEAL_HISTORY.COMMENT,
  DEAL_HISTORY.TOTAL_COMMISSION, DEAL_HISTORY.Owe_Money, DEAL_HISTORY.Service_No, DEAL_HISTORY.Classification,
  DEAL_HISTORY.Item_Amount,
  MEMBER.MEMBER_NO AS "MEMBER.MEMBER_NO", MEMBER.MEMBER_NAME, SHOPPING_GUIDE.GUIDE_NAME
FROM DEAL_HISTORY LEFT JOIN MEMBER ON DEAL_HISTORY.MEMBER_NO = MEMBER.MEMBER_ID
  LEFT JOIN SHOPPING_GUIDE ON DEAL_HISTORY.SHOPPING_GUIDE_ID = SHOPPING_GUIDE.GUIDE_ID;

CREATE VIEW View_Deal_Detail AS
SELECT DEAL_DETAIL.DEAL_HISTORY_ID, DEAL_DETAIL.MEMBER_NO AS "DEAL_DETAIL.MEMBER_NO", DEAL_DETAIL.SHOPPING_GUIDE_ID,
  DEAL_DETAIL.OPERATOR_ID, DEAL_DETAIL.SHOPPING_GUIDE_NAME, DEAL_DETAIL.PRODUCT_INFO_ID, DEAL_DETAIL.PRODUCT_NAME,
  DEAL_DETAIL.PRODUCT_GROUP_NAME, DEAL_DETAIL.ORIGINAL_PRICE, DEAL_DETAIL.DEAR_PRICE, DEAL_DETAIL.BUY_COUNT,
  DEAL_DETAIL.TOTAL_PRICE, DEAL_DETAIL.KOUCHU_DEALTIME, DEAL_DETAIL.GET_BONUS, DEAL_DETAIL.DEAL_DATE,
  DEAL_DETAIL.Deduct_a_percentage, DEAL_DETAIL.COMMISSION_MONEY, DEAL_DETAIL.PROPORTIONAL, DEAL_DETAIL.PRODUCT_Type,
  DEAL_DETAIL.Purchase_PRICE, DEAL_DETAIL.Service_No, DEAL_DETAIL.Classification,
  DEAL_DETAIL.Charge_package AS "DEAL_DETAIL.Charge_package", DEAL_DETAIL.Payment_category, DEAL_DETAIL.PRODUCT_GROUP_ID,
  DEAL_DETAIL.Branch_Office1,
  DEAL_HISTORY.DEAL_DATETIME, DEAL_HISTORY.PAY_TYPE, DEAL_HISTORY.COMMENT,
  MEMBER.MEMBER_NO AS "MEMBER.MEMBER_NO", MEMBER.MEMBER_NAME, SHOPPING_GUIDE.GUIDE_NO, SHOPPING_GUIDE.GUIDE_NAME,
  PRODUCT_INFO.PRODUCT_NO, PRODUCT_INFO.SALE_PRICE, PRODUCT_INFO.STOCK_NUM, PRODUCT_INFO.Min_STOCK_NUM,
  PRODUCT_INFO.Bar_Code, PRODUCT_INFO.STORAGE_UNITS, Product_Group.GROUP_NAME
FROM DEAL_DETAIL INNER JOIN DEAL_HISTORY ON DEAL_DETAIL.DEAL_HISTORY_ID = DEAL_HISTORY.DEAL_HISTORY_ID
  LEFT JOIN MEMBER ON DEAL_DETAIL.MEMBER_NO = MEMBER.MEMBER_ID
  LEFT JOIN SHOPPING_GUIDE ON DEAL_DETAIL.SHOPPING_GUIDE_ID = SHOPPING_GUIDE.GUIDE_ID
  LEFT JOIN PRODUCT_INFO ON DEAL_DETAIL.PRODUCT_INFO_ID = PRODUCT_INFO.PRODUCT_NO
  LEFT JOIN Product_Group ON PRODUCT_INFO.PRODUCT_GROUP_ID = Product_Group.PRODUCT_GROUP_ID;

CREATE VIEW Veiw_Customers_New AS
SELECT Customers_New.*, MEMBER.MEMBER_NO, MEMBER.SEX, MEMBER.MOBILE_NO, MEMBER.TEL, MEMBER.ADDRESS
FROM Customers_New LEFT JOIN MEMBER ON Customers_New.Member_ID = MEMBER.MEMBER_ID;

CREATE VIEW View_Skin_Test AS
SELECT Skin_Test_Table.ID, Skin_Test_Table.Skin_Part, Test_Content.Skin_Content, Test_Content.Test_ID
FROM Skin_Test_Table INNER JOIN Test_Content ON Test_Content.ID = Skin_Test_Table.ID;

CREATE VIEW View_storagelist_Record AS
SELECT StorageList.*, RecordStorage.STORAGE_DATE, RecordStorage.COMPANY_DEPARTMENTS, RecordStorage.STORAGE_WAY,
  RecordStorage.WAREHOUSE_NO, RecordStorage.OPERATOR_ID, RecordStorage.REMARKS
FROM StorageList INNER JOIN RecordStorage ON StorageList.NO_SINGEL_STORAGE = RecordStorage.NO_SINGEL_STORAGE;

-- Rows the program needs at first start. An unregistered shop: no registration code (Reg_No,
-- ValDate, UserType, MAC empty), the trial not yet started (DATE1 empty; the first login writes
-- it) with a trial length of 30 days, no feature key (AuthorityTable's one row is empty).

INSERT INTO SYS_INFO (SMS_SEND_NAME, SMS_Platform, SMS_ACCOUT, SMS_PASSWORD, Reg_No, PRINT_REPORT_NUM,
  IS_SEND_NEWMEMBER_SMS, REPORT_TEL, REPORT_ADDRESS, REPORT_TITLE, BONUS_RATIO, BONUSTOMONEY_RATIO, Redeem_Money,
  Question_prompts, Question_to_answer, CAN_MODIFI_BONUS, CAN_MODIFI_MONEY, CAN_MODIFI_DISCOUNT, Member_Reservation,
  Openthebox, RechargeCommission, ServiceCommission, Automatic_Buy, Redeem_open, Cross_Shop, PAY_TYPE, CARD_TYPE,
  IS_SEND_DEAL_SMS, IS_SEND_CHARGE_SMS, ValDate, UserType, MAC, DATE1, DAYS,
  Is_updata, Is_AutoFrom, Is_STOCK, Is_Birthday, Is_Event, Is_Bark, Is_OnLine, Is_Reservation)
VALUES ('', '1', '', '', '', 1,
  'N', '', '', '', 1, 1, 0,
  '', '', 'Y', 'Y', 'Y', 'Y',
  'N', 'N', 'N', 'N', 'N', 'N', '1', '1',
  'N', 'N', '', '', '', NULL, 30,
  0, 0, 0, 0, 0, 0, 0, 0);

INSERT INTO AuthorityTable (Whether_Charge, Operator, Phased, Commodity_profits, Reservation_Management,
  Return_customers, Return_visit_details, Test_set, Skin_test, Test_details, Phased_commission,
  Attendance_Management, Memberstoshop_rates, Package_recharge, Export_data, Employees_filing,
  Commission_performance, Wages_registration, Sales_Statistics, Commission_details, Service_commission, Returns)
VALUES ('', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '');

-- The operator admin (password admin); ADMIN_RIGHT is rewritten at every login.
INSERT INTO sys_admin (ADMIN_ID, ADMIN_PASSWORD, ADMIN_RIGHT) VALUES ('admin', 'admin', '');

-- The defaults the login writes when the table is empty (screens read Rows(0) before that).
INSERT INTO Commission_set_up (Recharge_amount, Arrears_to_select, Points_commission, Project_commission,
  Discount_commission, Multi_commission, Commission_classification, Service_commission, Manual_settlement,
  Commission_Password)
VALUES ('Y', '2', 'Y', 'Y', 'N', 'N', '1', 'Y', 'Y', '');

-- First member grade (DISCOUNT_PERCENT 1 = no discount), the one the 007 importer expects.
INSERT INTO MEMBER_GRADE (GRADE_NAME, DISCOUNT_PERCENT) VALUES ('普通会员', 1);

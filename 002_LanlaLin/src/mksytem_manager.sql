-- The shop server's database mksytem_manager (MariaDB), read off the code.
-- Loaded by .ci/mariadb.sh; safe to load again (IF NOT EXISTS everywhere).
-- The server must run with lower_case_table_names=1 (the code spells member/MEMBER/Member ...) and a non-strict sql_mode.
-- shop_quanxian (the licence per shop) is created empty: no row for this shop, so MK.isRegUser gives the trial result.

CREATE DATABASE IF NOT EXISTS mksytem_manager DEFAULT CHARACTER SET gb2312;
USE mksytem_manager;

CREATE TABLE IF NOT EXISTS BONUS_EXCHANGE_HISTORY (
  MEMBER_NO         INT,
  OPERATOR_ID       VARCHAR(255),
  EXCHANGE_DATETIME DATETIME,
  BONUS_NUM         VARCHAR(255),
  MONEY_NUM         INT,
  Branch_Office1    VARCHAR(18),
  Head_Office       VARCHAR(18),
  Branch_Office     VARCHAR(18),
  Site_No           VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS CHARGE_COUNT (
  Site_No                 VARCHAR(18),
  Head_Office             VARCHAR(18),
  Branch_Office           VARCHAR(18),
  MEMBER_ID               INT,
  PRODUCT_INFO_ID         INT,
  LEAVING_DEAL_TIMES      INT,
  PRODUCT_NO              VARCHAR(255),
  Package_HISTORY_NO      VARCHAR(255),
  Recharge_classification VARCHAR(255),
  PRODUCT_GROUP_ID        INT,
  Branch_Office1          VARCHAR(18),
  CHARGE_COUNT_ID         INT
);

CREATE TABLE IF NOT EXISTS CHARGE_DETAIL (
  CHARGE_HISTORY_NO       VARCHAR(255),
  MEMBER_ID               INT,
  PRODUCT_INFO_ID         INT,
  PRODUCT_NO              VARCHAR(255),
  Package_Price           DECIMAL(18,2),
  LEAVING_DEAL_TIMES      INT,
  Recharge_classification VARCHAR(255),
  PRODUCT_GROUP_ID        VARCHAR(255),
  Branch_Office1          VARCHAR(18),
  CHARGE_DETAIL_ID        INT,
  Head_Office             VARCHAR(18),
  Branch_Office           VARCHAR(18),
  Site_No                 VARCHAR(18),
  DEAL_TIMES_Money        DECIMAL(18,2),
  Owe_Money               DECIMAL(18,2)
);

CREATE TABLE IF NOT EXISTS CHARGE_HISTORY (
  MEMBER_NO             INT,
  CHARGE_HISTORY_NO     VARCHAR(255),
  OPERATOR_ID           VARCHAR(255),
  CHARGE_DATETIME       DATETIME,
  CHARGE_NUM            INT,
  BONUS                 DECIMAL(18,2),
  BONUS_Money           DECIMAL(18,2),
  LEAVING_DEAL_TIMES    INT,
  DEAL_TIMES_Money      DECIMAL(18,2),
  SHISHOU_MONEY         DECIMAL(18,2),
  SHOPPING_GUIDE_ID     INT,
  COMMENT               TEXT,
  Branch_Office1        VARCHAR(18),
  CHARGE_HISTORY_ID     INT,
  Head_Office           VARCHAR(18),
  Branch_Office         VARCHAR(18),
  Site_No               VARCHAR(18),
  Payment_of_arrears    DECIMAL(18,2),
  Owe_Money             DECIMAL(18,2),
  Package_amount        DECIMAL(18,2),
  Charge_packages_money DECIMAL(18,2),
  Package_number_of     INT,
  Donated_money         DECIMAL(18,2)
);

CREATE TABLE IF NOT EXISTS Customers_New (
  Theme                VARCHAR(255),
  Member_ID            INT,
  Member_NAME          VARCHAR(255),
  Mobile_Number        VARCHAR(255),
  Type_Of_Task         VARCHAR(255),
  Staff                DOUBLE,
  Revisiting_Time      DATETIME,
  Detailed             TEXT,
  Return_Visit_Results VARCHAR(255),
  Status               VARCHAR(255),
  OPERATOR_ID          VARCHAR(255),
  Customers_ID         INT,
  Head_Office          VARCHAR(18),
  Branch_Office        VARCHAR(18),
  Site_No              VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS DEAL_DETAIL (
  Site_No             VARCHAR(18),
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  DEAL_HISTORY_ID     VARCHAR(255),
  OPERATOR_ID         VARCHAR(255),
  SHOPPING_GUIDE_NAME VARCHAR(255),
  PRODUCT_INFO_ID     VARCHAR(255),
  PRODUCT_NAME        VARCHAR(255),
  PRODUCT_GROUP_NAME  VARCHAR(255),
  ORIGINAL_PRICE      DECIMAL(18,2),
  DEAR_PRICE          DECIMAL(18,2),
  BUY_COUNT           INT,
  TOTAL_PRICE         DECIMAL(18,2),
  KOUCHU_DEALTIME     INT,
  GET_BONUS           DECIMAL(18,2),
  DEAL_DATE           DATETIME,
  Deduct_a_percentage DECIMAL(18,2),
  COMMISSION_MONEY    DECIMAL(18,2),
  PROPORTIONAL        VARCHAR(255),
  PRODUCT_Type        VARCHAR(255),
  Purchase_PRICE      DECIMAL(18,2),
  Service_No          VARCHAR(255),
  Classification      VARCHAR(255),
  Charge_package      DECIMAL(18,2),
  Payment_category    VARCHAR(255),
  SHOPPING_GUIDE_ID   INT,
  MEMBER_NO           INT,
  Branch_Office1      VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS DEAL_HISTORY (
  Site_No             VARCHAR(18),
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  DEAL_DATETIME       DATETIME,
  DEAL_HISTORY_ID     VARCHAR(255),
  SHOPPING_GUIDE_ID   INT,
  MEMBER_NO           INT,
  OPERATOR_ID         VARCHAR(255),
  DEAL_DATE           DATETIME,
  YINGSHOU_MONEY      DECIMAL(18,2),
  SHISHOU_MONEY       DECIMAL(18,2),
  YOUHUI_MONEY        DECIMAL(18,2),
  SHISHOU_CASH        DECIMAL(18,2),
  KOUCHU_CARD_BALANCE DECIMAL(18,2),
  KOUCHU_DEALTIME     INT,
  Vouchers            DECIMAL(18,2),
  Bank_Card           DECIMAL(18,2),
  BONUS               DECIMAL(18,2),
  Redeemable_For_Cash DECIMAL(18,2),
  Check_1             DECIMAL(18,2),
  Deposit             DECIMAL(18,2),
  Free_Single         DECIMAL(18,2),
  Other               DECIMAL(18,2),
  GET_BONUS           DECIMAL(18,2),
  Payment             VARCHAR(255),
  Change1             DECIMAL(18,2),
  COMMENT             TEXT,
  TOTAL_COMMISSION    DECIMAL(18,2),
  Owe_Money           DECIMAL(18,2),
  Service_No          VARCHAR(255),
  Classification      VARCHAR(255),
  Item_Amount         DECIMAL(18,2),
  PAY_TYPE            VARCHAR(255),
  Branch_Office1      VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Employees_Classified (
  Classified    VARCHAR(255),
  GUIDE_ID      INT,
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18),
  Site_No       VARCHAR(18),
  Staff_ID      INT
);

CREATE TABLE IF NOT EXISTS EVENT_ALERT (
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Gifts_INFO (
  GIFTS_NO          VARCHAR(255),
  Bar_Code          VARCHAR(255),
  GIFTS_NAME        VARCHAR(255),
  GIFTS_PRICE       DECIMAL(18,2),
  Exchange_Integral DECIMAL(18,2),
  STOCK_NUM         INT,
  GIFTS_ID          INT,
  Head_Office       VARCHAR(18),
  Branch_Office     VARCHAR(18),
  Site_No           VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS member (
  Site_No            VARCHAR(18),
  Head_Office        VARCHAR(18),
  Branch_Office      VARCHAR(18),
  MEMBER_NO          VARCHAR(255),
  MEMBER_GRADE_ID    INT,
  BONUS              DECIMAL(18,2),
  LEAVING_DEAL_TIMES INT,
  BALANCE            DECIMAL(18,2),
  Owe_Money          DECIMAL(18,2),
  SEX                INT,
  MEMBER_NAME        VARCHAR(255),
  MEMBER_PASSWORD    VARCHAR(255),
  IDENTITY_NO        VARCHAR(255),
  IDENTITY_TYPE      INT,
  MOBILE_NO          VARCHAR(255),
  TEL                VARCHAR(255),
  EMAIL              VARCHAR(255),
  QQ                 VARCHAR(255),
  BIRTHDAY_YEAR      DATETIME,
  VALIDITY_DATE      DATETIME,
  REG_DATE           DATETIME,
  COMPANY            VARCHAR(255),
  ADDRESS            VARCHAR(255),
  CUSTOM_C1          VARCHAR(255),
  CUSTOM_C2          VARCHAR(255),
  CUSTOM_C3          VARCHAR(255),
  CUSTOM_C4          VARCHAR(255),
  COMMENT            TEXT,
  MEMBER_ID          INT,
  MEMBER_STATE       VARCHAR(255),
  Calendar_Judgment  VARCHAR(255),
  Lunar_Calendar     VARCHAR(255),
  PAGE_URL           VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS Member_Grade (
  Site_No          VARCHAR(18),
  Head_Office      VARCHAR(18),
  Branch_Office    VARCHAR(18),
  MEMBER_GRADE_ID  INT,
  GRADE_NAME       VARCHAR(255),
  DISCOUNT_PERCENT DOUBLE
);

CREATE TABLE IF NOT EXISTS Member_Reservation (
  MEMBER_NO             VARCHAR(255),
  MEMBER_NAME           VARCHAR(255),
  MOBILE_NO             VARCHAR(255),
  PRODUCT_NAME          VARCHAR(255),
  GUIDE_NAME            VARCHAR(255),
  ALERT_DATE            DATETIME,
  EVENT_STATUS          VARCHAR(255),
  OPERATOR_ID           VARCHAR(255),
  COMMENT               TEXT,
  Member_Reservation_ID INT,
  Head_Office           VARCHAR(18),
  Branch_Office         VARCHAR(18),
  Site_No               VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Package_Schedule (
  PRODUCT_GROUP_ID        VARCHAR(255),
  Package_HISTORY_NO      VARCHAR(255),
  Member_ID               VARCHAR(255),
  MEMBER_NO               VARCHAR(255),
  MEMBER_NAME             VARCHAR(255),
  FW_Number               VARCHAR(255),
  GROUP_NAME              VARCHAR(255),
  Paid_in_money           DECIMAL(18,2),
  Discount                DECIMAL(18,2),
  Subscription_money      DECIMAL(18,2),
  Package_number_of       INT,
  Amount_owed             DECIMAL(18,2),
  Remarks                 TEXT,
  Recharge_classification VARCHAR(255),
  SHOPPING_GUIDE_NAME     VARCHAR(255),
  OPERATOR_ID             VARCHAR(255),
  data                    DATETIME,
  Branch_Office1          VARCHAR(18),
  Package_ID              INT,
  Head_Office             VARCHAR(18),
  Branch_Office           VARCHAR(18),
  Site_No                 VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Package_table (
  PRODUCT_GROUP_ID        INT,
  Package_HISTORY_NO      VARCHAR(255),
  Member_ID               VARCHAR(255),
  FW_Number               VARCHAR(255),
  GROUP_NAME              VARCHAR(255),
  Paid_in_money           DECIMAL(18,2),
  Discount                DECIMAL(18,2),
  Subscription_money      DECIMAL(18,2),
  Package_number_of       INT,
  Amount_owed             DECIMAL(18,2),
  Remarks                 TEXT,
  Recharge_classification VARCHAR(255),
  Branch_Office1          VARCHAR(18),
  Package_ID              INT,
  Head_Office             VARCHAR(18),
  Branch_Office           VARCHAR(18),
  Site_No                 VARCHAR(18),
  SHOPPING_GUIDE_ID       VARCHAR(255),
  SHOPPING_GUIDE_NAME     VARCHAR(255),
  Package_DATE            DATETIME,
  OPERATOR_ID             VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS Payment_Money (
  MEMBER_NO           VARCHAR(255),
  MEMBER_NAME         VARCHAR(255),
  Serial_Number       VARCHAR(255),
  OPERATOR_ID         VARCHAR(255),
  Date_Time           DATETIME,
  Amount_Owed         DECIMAL(18,2),
  Payment_Balance     DECIMAL(18,2),
  Charge_Card_Balance DECIMAL(18,2),
  Payment_Of_Arrears  DECIMAL(18,2),
  SHOPPING_GUIDE_ID   VARCHAR(255),
  SHOPPING_GUIDE_NAME VARCHAR(255),
  COMMENT             TEXT,
  Payment_ID          INT,
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  Site_No             VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Points_Referral_Summary (
  Order_No      VARCHAR(255),
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Product_Group (
  Site_No          VARCHAR(18),
  Head_Office      VARCHAR(18),
  Branch_Office    VARCHAR(18),
  PRODUCT_GROUP_ID INT,
  GROUP_NAME       VARCHAR(255),
  GROUP_Type       VARCHAR(255),
  FW_Number        VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS Product_Info (
  STOCK_NUM           INT,
  Purchase_PRICE      DECIMAL(18,2),
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  Site_No             VARCHAR(18),
  PRODUCT_INFO_ID     INT,
  PRODUCT_NO          VARCHAR(255),
  PRODUCT_Type        VARCHAR(255),
  PRODUCT_NAME        VARCHAR(255),
  PRODUCT_GROUP_ID    INT,
  SALE_PRICE          DECIMAL(18,2),
  Min_STOCK_NUM       INT,
  Bar_Code            VARCHAR(255),
  Deduct_a_percentage DECIMAL(18,2),
  Way_ID              INT,
  STORAGE_UNITS       VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS RecordStorage (
  NO_SINGEL_STORAGE   VARCHAR(255),
  STORAGE_DATE        DATETIME,
  STORAGE_NO1         VARCHAR(255),
  WAREHOUSE_NO        VARCHAR(255),
  STORAGE_WAY         VARCHAR(255),
  COMPANY_DEPARTMENTS VARCHAR(255),
  PRICE_TOTAL         DECIMAL(18,2),
  OPERATOR_ID         VARCHAR(255),
  REMARKS             TEXT,
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  Site_No             VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Referral_Points (
  Order_No      VARCHAR(255),
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Return_Of_Goods (
  Returns_Order_ID            VARCHAR(255),
  SHOPPING_GUIDE_ID           INT,
  SHOPPING_GUIDE_NAME         VARCHAR(255),
  Returns_number              VARCHAR(255),
  Returns_name                VARCHAR(255),
  Returns_shop_Classification VARCHAR(255),
  Returns_the_price           DECIMAL(18,2),
  Returns_Nett                VARCHAR(255),
  Returns_Quantity            INT,
  Returns_Total               DECIMAL(18,2),
  OPERATOR_ID                 VARCHAR(255),
  Returns_time                DATETIME,
  MEMBER_NO                   INT,
  MEMBER_NAME                 VARCHAR(255),
  PRODUCT_Type                VARCHAR(255),
  Ticket_No                   VARCHAR(255),
  Returns_Integral            DECIMAL(18,2),
  Returns_classification      VARCHAR(255),
  Returns                     VARCHAR(255),
  COMMENT                     TEXT,
  Branch_Office1              VARCHAR(18),
  Head_Office                 VARCHAR(18),
  Branch_Office               VARCHAR(18),
  Site_No                     VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Return_Summary (
  Returns_Order_ID              VARCHAR(255),
  MEMBER_NO                     VARCHAR(255),
  MEMBER_NAME                   VARCHAR(255),
  OPERATOR_ID                   VARCHAR(255),
  Returns_time                  DATETIME,
  SHOPPING_GUIDE_ID             INT,
  SHOPPING_GUIDE_NAME           VARCHAR(255),
  Be_returned_MONEY             DECIMAL(18,2),
  Solid_Back_MONEY              DECIMAL(18,2),
  Preferential_MONEY            DECIMAL(18,2),
  Returns_Integral              DECIMAL(18,2),
  Replacement_the_price         DECIMAL(18,2),
  Replacement_Paid              DECIMAL(18,2),
  Replacement_Total             DECIMAL(18,2),
  Replacement_Integral          DECIMAL(18,2),
  Replacement_Difference        DECIMAL(18,2),
  Replacement_Points_Difference DECIMAL(18,2),
  Total_Receivables             DECIMAL(18,2),
  Total_Paid                    DECIMAL(18,2),
  Keep_The_Change               DECIMAL(18,2),
  Prepaid_Card                  DECIMAL(18,2),
  Ticket_No                     VARCHAR(255),
  Points_deductions             DECIMAL(18,2),
  Returns_classification        VARCHAR(255),
  Deduction_Money               DECIMAL(18,2),
  COMMENT                       TEXT,
  Branch_Office1                VARCHAR(18),
  Head_Office                   VARCHAR(18),
  Branch_Office                 VARCHAR(18),
  Site_No                       VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS shop (
  Site_No       VARCHAR(18),
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Shopping_Guide (
  Site_No                VARCHAR(18),
  Head_Office            VARCHAR(18),
  Branch_Office          VARCHAR(18),
  GUIDE_ID               INT,
  GUIDE_NO               VARCHAR(255),
  GUIDE_NAME             VARCHAR(255),
  GENDER_FIELD           INT,
  TEL_FIELD              VARCHAR(255),
  STAFF_WAGE             DECIMAL(18,2),
  INSTANT_COMMUNICATIONS VARCHAR(255),
  ID_FIELD               VARCHAR(255),
  STAFF_DATE             DATETIME,
  INTO_THE_STORE         DATETIME,
  E_MAIL                 VARCHAR(255),
  ADDRESS_FIELD          VARCHAR(255),
  REMARKS_FIELD          TEXT,
  Commission_type        DOUBLE,
  Amount                 DECIMAL(18,2),
  A_fixed_amount         DECIMAL(18,2),
  Consumption_Category   DOUBLE,
  Consumer_Commission    DECIMAL(18,2),
  DUTIES_FIELD           VARCHAR(255),
  Staff_ID               VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS shop_quanxian (
  Site_No           VARCHAR(18),
  Head_Office       VARCHAR(18),
  Branch_Office     VARCHAR(18),
  Update_privileges VARCHAR(255),
  endTime           VARCHAR(20),
  MacAddress        VARCHAR(255),
  ClearRegister     VARCHAR(255),
  SHOUFEIQUAN       VARCHAR(255),
  CAOZHOUYUAN       VARCHAR(255),
  FENJIEDUAN        VARCHAR(255),
  SHANGPINGLIREN    VARCHAR(255),
  YEYUEGUANLI       VARCHAR(255),
  KEHUHUIFANG       VARCHAR(255),
  HUIFANGMINGXI     VARCHAR(255),
  PIFUCESHISHEZHI   VARCHAR(255),
  PIFUCESHI         VARCHAR(255),
  CESHIMINGXI       VARCHAR(255),
  ZIDONYUYUE        VARCHAR(255),
  KAOQINGGUANLI     VARCHAR(255),
  HUIYUANDAODIAN    VARCHAR(255),
  TAOCANCHONGZHI    VARCHAR(255),
  SUJUDAOCHU        VARCHAR(255),
  YUANGONGJIANDANG  VARCHAR(255),
  TICHENGYEJI       VARCHAR(255),
  GONGZIDENGJI      VARCHAR(255),
  XIAOSHOUTONGJI    VARCHAR(255),
  TICHENGMINGXI     VARCHAR(255),
  FUWUTICHENG       VARCHAR(255),
  TUIHUANHUO        VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS Skin_test_records (
  MEMBER_ID              VARCHAR(255),
  MEMBER_NO              VARCHAR(255),
  MEMBER_NAME            VARCHAR(255),
  SEX                    VARCHAR(255),
  MOBILE_NO              VARCHAR(255),
  TEL                    VARCHAR(255),
  ID                     VARCHAR(255),
  Skin_Part              VARCHAR(255),
  Skin_Content           TEXT,
  Summarize_the_contents TEXT,
  Test_Date              DATETIME,
  GUIDE_NO               VARCHAR(255),
  Testers                VARCHAR(255),
  Identifier             VARCHAR(255),
  OPERATOR_ID            VARCHAR(255),
  Records_ID             INT,
  Head_Office            VARCHAR(18),
  Branch_Office          VARCHAR(18),
  Site_No                VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Skin_Test_Table (
  Skin_Part     VARCHAR(255),
  ID            INT,
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18),
  Site_No       VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS SMS_SEND_HISTORY (
  RECEIVE_MOBILE_NO       TEXT,
  SEND_DATETIME           DATETIME,
  MOBILE_NUM              INT,
  SEND_NUM                INT,
  SMS_CONTENT             TEXT,
  SMS_CONTENT_LENGTH      INT,
  SMS_TYPE                VARCHAR(255),
  OPERATOR_ID             VARCHAR(255),
  Head_Office             VARCHAR(18),
  Branch_Office           VARCHAR(18),
  Site_No                 VARCHAR(18),
  Platform_Classification VARCHAR(255),
  Send_Status             VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS Stage_Classification (
  Starting_Vlue         DECIMAL(18,2),
  Maximum               DECIMAL(18,2),
  Commission_Percentage DECIMAL(18,2),
  Stage_ID              INT,
  Head_Office           VARCHAR(18),
  Branch_Office         VARCHAR(18),
  Site_No               VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS StorageList (
  NO_SINGEL_STORAGE VARCHAR(255),
  STORAGE_NO        VARCHAR(255),
  GOODS_NAME        VARCHAR(255),
  GOODS_CATEGORIES  VARCHAR(255),
  STORAGE_PRICE     DECIMAL(18,2),
  STORAGE_UNITS     VARCHAR(255),
  GOODS_QUANTITY    INT,
  Purchase_PRICE    DECIMAL(18,2),
  Head_Office       VARCHAR(18),
  Branch_Office     VARCHAR(18),
  Site_No           VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS sys_admin (
  ADMIN_PASSWORD VARCHAR(255),
  ADMIN_RIGHT    TEXT,
  ADMIN_ID       VARCHAR(255),
  Head_Office    VARCHAR(18),
  Branch_Office  VARCHAR(18),
  Site_No        VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS SYS_INFO (
  BONUS_RATIO         DECIMAL(18,2),
  BONUSTOMONEY_RATIO  DECIMAL(18,2),
  REPORT_TITLE        VARCHAR(255),
  Redeem_Money        DECIMAL(18,2),
  REPORT_TEL          VARCHAR(255),
  REPORT_ADDRESS      VARCHAR(255),
  PRINT_REPORT_NUM    INT,
  Reg_No              VARCHAR(255),
  CAN_MODIFI_BONUS    VARCHAR(255),
  CAN_MODIFI_MONEY    VARCHAR(255),
  RechargeCommission  VARCHAR(255),
  ServiceCommission   VARCHAR(255),
  CAN_MODIFI_DISCOUNT VARCHAR(255),
  Member_Reservation  VARCHAR(255),
  Automatic_Buy       VARCHAR(255),
  Openthebox          VARCHAR(255),
  Redeem_open         VARCHAR(255),
  Cross_Shop          VARCHAR(255),
  PAY_TYPE            VARCHAR(255),
  CARD_TYPE           VARCHAR(255),
  Question_prompts    VARCHAR(255),
  Question_to_answer  VARCHAR(255),
  Modify_Time         DATETIME,
  Head_Office         VARCHAR(18),
  Branch_Office       VARCHAR(18),
  Site_No             VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS sys_senddata (
  Head_Office     VARCHAR(18),
  Branch_Office   VARCHAR(18),
  Sys_SendData_ID INT NOT NULL AUTO_INCREMENT,
  SendData        TEXT,
  MemberType      VARCHAR(255),
  PRIMARY KEY (Sys_SendData_ID)
);

CREATE TABLE IF NOT EXISTS Test_Content (
  ID            INT,
  Skin_Content  TEXT,
  Test_ID       INT,
  Head_Office   VARCHAR(18),
  Branch_Office VARCHAR(18),
  Site_No       VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS Trade_discounts (
  Initial_amount DECIMAL(18,2),
  End_money      DECIMAL(18,2),
  Discount       DECIMAL(18,2),
  discounts_ID   INT,
  Head_Office    VARCHAR(18),
  Branch_Office  VARCHAR(18),
  Site_No        VARCHAR(18)
);

CREATE TABLE IF NOT EXISTS WAGE_REGISTRATION (
  GUIDE_NAME       VARCHAR(255),
  GUIDE_NO         VARCHAR(255),
  DUTIES_FIELD     VARCHAR(255),
  STAFF_WAGE       DECIMAL(18,2),
  AMOUNT_WAGE      DECIMAL(18,2),
  DATE_WAGE        DATETIME,
  DATE_TERMINATION DATETIME,
  OPERATOR         VARCHAR(255),
  REMARKS          TEXT,
  Head_Office      VARCHAR(18),
  Branch_Office    VARCHAR(18),
  Site_No          VARCHAR(18),
  WAGE__ID         INT
);

-- The users named in the connection strings: 009 MK.vb (crm_user), 008 MainForm.vb (dbuser), 007 Local_information.vb and 001 ProductStorage1.vb (YOUR_DB_USER).
-- 001's string names database lanmetor_manager, but its connection is never opened, so that database is not made.
CREATE USER IF NOT EXISTS 'crm_user'@'%' IDENTIFIED BY 'YOUR_DB_PASSWORD';
CREATE USER IF NOT EXISTS 'dbuser'@'%' IDENTIFIED BY '<password>';
CREATE USER IF NOT EXISTS 'YOUR_DB_USER'@'%' IDENTIFIED BY 'YOUR_DB_PASSWORD';
GRANT SELECT, INSERT, UPDATE, DELETE ON mksytem_manager.* TO 'crm_user'@'%';
GRANT SELECT, INSERT, UPDATE, DELETE ON mksytem_manager.* TO 'dbuser'@'%';
GRANT SELECT, INSERT, UPDATE, DELETE ON mksytem_manager.* TO 'YOUR_DB_USER'@'%';

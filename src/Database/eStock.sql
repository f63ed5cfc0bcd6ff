-- eStock schema: the tables, columns and procedures the custom report module reads.
CREATE TABLE company_profile (
    id INT NOT NULL PRIMARY KEY,
    company_name NVARCHAR(100) NOT NULL,
    street1 NVARCHAR(100) NULL,
    street2 NVARCHAR(100) NULL,
    street3 NVARCHAR(100) NULL,
    street4 NVARCHAR(100) NULL,
    postcode NVARCHAR(20) NULL,
    city NVARCHAR(50) NULL,
    state NVARCHAR(50) NULL,
    country NVARCHAR(50) NULL,
    phone_no NVARCHAR(30) NULL,
    fax_no NVARCHAR(30) NULL,
    logo BIGINT NULL
)
GO
CREATE TABLE image_file (
    id BIGINT NOT NULL PRIMARY KEY,
    file_name NVARCHAR(200) NULL,
    image_data IMAGE NULL
)
GO
CREATE TABLE customize_reports (
    id INT NOT NULL PRIMARY KEY,
    report_name NVARCHAR(100) NOT NULL,
    report_title NVARCHAR(100) NOT NULL,
    status_id INT NOT NULL
)
GO
CREATE TABLE customer (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    cust_code NVARCHAR(30) NOT NULL,
    cust_name NVARCHAR(100) NOT NULL,
    address1 NVARCHAR(100) NULL,
    address2 NVARCHAR(100) NULL,
    address3 NVARCHAR(100) NULL,
    address4 NVARCHAR(100) NULL,
    postcode NVARCHAR(20) NULL,
    city NVARCHAR(50) NULL,
    state NVARCHAR(50) NULL,
    country NVARCHAR(50) NULL,
    phone_no NVARCHAR(30) NULL,
    fax_no NVARCHAR(30) NULL,
    status_id INT NOT NULL
)
GO
CREATE TABLE item_group (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    code NVARCHAR(30) NOT NULL,
    description NVARCHAR(100) NULL,
    status_id INT NOT NULL
)
GO
CREATE TABLE um_user (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    user_name NVARCHAR(50) NOT NULL,
    person_name NVARCHAR(100) NULL,
    department NVARCHAR(50) NULL
)
GO
CREATE TABLE packing (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    code NVARCHAR(30) NOT NULL,
    description NVARCHAR(100) NULL,
    reserve_col13 DECIMAL(18,3) NULL -- weight of one piece in kg
)
GO
CREATE TABLE item_master (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    item_code NVARCHAR(30) NOT NULL,
    item_desc NVARCHAR(100) NULL,
    item_epc NVARCHAR(50) NULL,
    item_spec NVARCHAR(100) NULL,
    item_category NVARCHAR(50) NULL,
    item_group NVARCHAR(30) NULL,
    item_type NVARCHAR(20) NULL,
    packing NVARCHAR(30) NULL,
    uom NVARCHAR(10) NULL,
    status_id INT NOT NULL
)
GO
CREATE TABLE item_sub (
    id INT IDENTITY(1,1) PRIMARY KEY,
    item_id INT NOT NULL
)
GO
CREATE TABLE item_uom_matrix (
    id INT IDENTITY(1,1) PRIMARY KEY,
    item_id INT NOT NULL,
    uom_x NVARCHAR(10) NOT NULL,
    uom_y NVARCHAR(10) NOT NULL,
    ratio DECIMAL(18,6) NOT NULL -- how many uom_x one uom_y is
)
GO
CREATE TABLE inventory (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    item_code NVARCHAR(30) NOT NULL,
    uom NVARCHAR(10) NULL,
    qty DECIMAL(18,3) NULL
)
GO
CREATE TABLE stock (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    serial_no NVARCHAR(50) NOT NULL,
    item_code NVARCHAR(30) NOT NULL,
    item_desc NVARCHAR(100) NULL,
    lot_no NVARCHAR(50) NULL,
    cust_name NVARCHAR(100) NULL,
    uom NVARCHAR(10) NULL,
    qty DECIMAL(18,3) NULL,
    reserve_qty DECIMAL(18,3) NULL,
    expiry_date DATETIME NULL
)
GO
CREATE TABLE storage (
    id INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    serial_no NVARCHAR(50) NOT NULL,
    lct_code NVARCHAR(30) NOT NULL
)
GO
CREATE TABLE sr_movement (
    txn_no INT IDENTITY(1,1) PRIMARY KEY,
    company_id INT NOT NULL,
    txn_datetime DATETIME NOT NULL,
    txn_type NVARCHAR(10) NOT NULL, -- IN, OUT, PICKING, ADJI, ADJO
    txn_task_code NVARCHAR(10) NULL, -- 001 production, 002 return in, 003 despatch, 004 return out, 005 sample
    item_code NVARCHAR(30) NOT NULL,
    item_desc NVARCHAR(100) NULL,
    item_group NVARCHAR(30) NULL,
    packing NVARCHAR(30) NULL,
    serial_no NVARCHAR(50) NULL,
    cust_name NVARCHAR(100) NULL,
    in_qty DECIMAL(18,3) NULL,
    out_qty DECIMAL(18,3) NULL,
    inv_bal DECIMAL(18,3) NULL,
    stk_bal DECIMAL(18,3) NULL,
    reserve_col1 NVARCHAR(50) NULL,
    reserve_col2 NVARCHAR(50) NULL,
    batch_no NVARCHAR(50) NULL,
    lot_no NVARCHAR(50) NULL,
    our_invoice_no NVARCHAR(50) NULL
)
GO
-- The group's products as at the end of @refDate: pieces in store, their weight in tonnes, the
-- weight at the end of the day before and the change.
CREATE PROCEDURE GET_DAILY_STOCK @refDate DATETIME, @itemGroup NVARCHAR(30), @refCompanyId INT
AS
SELECT im.item_desc AS [Product], p.reserve_col13 AS [KG], im.item_code AS [Marking],
       q.pcs AS [PCS], q.pcs * isnull(p.reserve_col13, 0) / 1000 AS [MT],
       q.prev_pcs * isnull(p.reserve_col13, 0) / 1000 AS [Prev.MT],
       (q.pcs - q.prev_pcs) * isnull(p.reserve_col13, 0) / 1000 AS [Diff],
       q.batch_code AS [Batch Code], im.item_spec AS [Remarks],
       (SELECT MIN(s.expiry_date) FROM stock s WHERE s.item_code = im.item_code AND s.company_id = im.company_id) AS [Expiry Date],
       (SELECT TOP 1 st.lct_code FROM stock s INNER JOIN storage st ON s.serial_no = st.serial_no WHERE s.item_code = im.item_code AND s.company_id = im.company_id ORDER BY st.lct_code) AS [Location],
       im.item_group AS [Group]
FROM item_master im
INNER JOIN (SELECT m.item_code, m.company_id,
                   SUM(isnull(m.in_qty, 0) - isnull(m.out_qty, 0)) AS pcs,
                   SUM(CASE WHEN m.txn_datetime < @refDate THEN isnull(m.in_qty, 0) - isnull(m.out_qty, 0) ELSE 0 END) AS prev_pcs,
                   MAX(m.batch_no) AS batch_code
            FROM sr_movement m
            WHERE m.company_id = @refCompanyId AND m.txn_datetime < DATEADD(dd, 1, @refDate)
            GROUP BY m.item_code, m.company_id) q ON q.item_code = im.item_code AND q.company_id = im.company_id
LEFT JOIN packing p ON p.code = im.packing AND p.company_id = im.company_id
WHERE im.company_id = @refCompanyId AND im.item_group = @itemGroup
ORDER BY im.item_code
GO
CREATE PROCEDURE ReadImageFile @kFileName BIGINT
AS
SELECT image_data FROM image_file WHERE id = @kFileName
GO
INSERT INTO customize_reports (id, report_name, report_title, status_id) VALUES (1, 'Daily Stock', 'Daily Stock', 1);
INSERT INTO customize_reports (id, report_name, report_title, status_id) VALUES (2, 'Item Days In Store', 'Item Days In Store', 1);
INSERT INTO customize_reports (id, report_name, report_title, status_id) VALUES (3, 'Current Inventory List', 'Current Inventory List', 1);
INSERT INTO customize_reports (id, report_name, report_title, status_id) VALUES (4, 'Inventory History', 'Inventory History', 1);
GO

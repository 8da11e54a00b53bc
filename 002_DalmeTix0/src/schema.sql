-- The tables and columns that the program's SQL names. Connect() runs this file when
-- data_storage.sqlite3 does not exist yet. Dates are kept as yyyy-MM-dd text, and quantities of
-- materials as the en-US text ("2.50") that the screens write and parse back. A row's lines and
-- the rows of its order go with it: the screens and Reset delete only the parent.
CREATE TABLE settings (id TEXT PRIMARY KEY, bussiness_name TEXT, city TEXT, province TEXT, telephone TEXT, address TEXT, logo BLOB);
-- The logo starts as a blank 1x1 picture: Pengaturan reads it as an image when it opens.
INSERT INTO settings (id, bussiness_name, city, province, telephone, address, logo) VALUES ('settings_id', 'DalmeTix', '', '', '', '',
    X'89504E470D0A1A0A0000000D49484452000000010000000108000000003A7E9B550000000A49444154789C63F80F0001010100B138F6140000000049454E44AE426082');
CREATE TABLE users (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, username TEXT UNIQUE, password TEXT, role INTEGER);
-- Role 1 is Super Admin (see getRoleStr). Sign in as admin / admin.
INSERT INTO users (name, username, password, role) VALUES ('Administrator', 'admin', 'admin', 1);
CREATE TABLE customers (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, address TEXT, city TEXT, province TEXT, telephone TEXT);
CREATE TABLE suppliers (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, address TEXT, city TEXT, province TEXT, telephone TEXT);
CREATE TABLE units (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT);
CREATE TABLE items (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, unit_id INTEGER);
CREATE TABLE cashs (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT);
CREATE TABLE initial_cashs (id INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE models (id INTEGER PRIMARY KEY AUTOINCREMENT, model TEXT);
CREATE TABLE types (id INTEGER PRIMARY KEY AUTOINCREMENT, printing_type TEXT);
CREATE TABLE labels (id INTEGER PRIMARY KEY AUTOINCREMENT, printing_label TEXT);
CREATE TABLE press (id INTEGER PRIMARY KEY AUTOINCREMENT, printing_press TEXT);
CREATE TABLE order_types (id INTEGER PRIMARY KEY AUTOINCREMENT, order_type TEXT);
CREATE TABLE sizes (id INTEGER PRIMARY KEY AUTOINCREMENT, size TEXT);
CREATE TABLE purchase_orders (id INTEGER PRIMARY KEY, date TEXT, customer_id INTEGER, model_id INTEGER, fabric_color TEXT, material TEXT, cut_pattern TEXT, catalog TEXT,
    type_id INTEGER, label_id INTEGER, press_id INTEGER, note TEXT, sew_label TEXT, sew_rib TEXT, sew_stick TEXT, sew_opp TEXT, packing_hantag TEXT, packing_pricetag TEXT,
    packing_hanger TEXT, packing_opp TEXT, finish_date TEXT, dp NUMERIC, cash_id INTEGER, img BLOB, status TEXT DEFAULT 'Proses');
CREATE TABLE po_items (id INTEGER PRIMARY KEY, po_id INTEGER REFERENCES purchase_orders(id) ON DELETE CASCADE, order_type_id INTEGER, size_id INTEGER, qty NUMERIC, price NUMERIC DEFAULT 0, total_price NUMERIC DEFAULT 0);
CREATE TABLE invoices (id INTEGER PRIMARY KEY AUTOINCREMENT, po_id INTEGER REFERENCES purchase_orders(id) ON DELETE CASCADE, total NUMERIC, delivery_cost NUMERIC, discount NUMERIC, grand_total NUMERIC);
CREATE TABLE accounts_receivables (id INTEGER PRIMARY KEY AUTOINCREMENT, po_id INTEGER REFERENCES purchase_orders(id) ON DELETE CASCADE, invoice_id INTEGER, total NUMERIC, status TEXT DEFAULT 'Belum Lunas');
CREATE TABLE receive_receivables (id INTEGER PRIMARY KEY AUTOINCREMENT, accreceiv_id INTEGER REFERENCES accounts_receivables(id) ON DELETE CASCADE, invoice_id INTEGER, po_id INTEGER, date TEXT, total NUMERIC, cash_id INTEGER, description TEXT);
CREATE TABLE cost_types (id INTEGER PRIMARY KEY AUTOINCREMENT, cost_name TEXT);
CREATE TABLE production_costs (id INTEGER PRIMARY KEY AUTOINCREMENT, date TEXT, po_id INTEGER REFERENCES purchase_orders(id) ON DELETE CASCADE, total NUMERIC);
CREATE TABLE production_cost_lists (id INTEGER PRIMARY KEY AUTOINCREMENT, date TEXT, po_id INTEGER, pc_id INTEGER REFERENCES production_costs(id) ON DELETE CASCADE, ct_id INTEGER, qty NUMERIC, total NUMERIC, grand_total NUMERIC);
CREATE TABLE used_items (id INTEGER PRIMARY KEY AUTOINCREMENT, po_id INTEGER REFERENCES purchase_orders(id) ON DELETE CASCADE, date TEXT, total TEXT, description TEXT);
CREATE TABLE used_item_lists (id INTEGER PRIMARY KEY AUTOINCREMENT, ui_id INTEGER REFERENCES used_items(id) ON DELETE CASCADE, item_id INTEGER, total TEXT);
CREATE TABLE costs (id INTEGER PRIMARY KEY AUTOINCREMENT, date TEXT, description TEXT, total NUMERIC, cash_id INTEGER);
CREATE TABLE capitals (id INTEGER PRIMARY KEY AUTOINCREMENT, date TEXT, total NUMERIC, cash_id INTEGER);
CREATE TABLE switch_cashs (id INTEGER PRIMARY KEY AUTOINCREMENT, date TEXT, from_cash_id INTEGER, total NUMERIC, to_cash_id INTEGER);
CREATE TABLE stores (id INTEGER PRIMARY KEY, date TEXT, inv_no TEXT, supplier_id INTEGER, price NUMERIC, discount NUMERIC, total_price NUMERIC, cash_id INTEGER);
CREATE TABLE store_items (id INTEGER PRIMARY KEY, store_id INTEGER REFERENCES stores(id) ON DELETE CASCADE, item_id INTEGER, price NUMERIC, quantity TEXT, total_price NUMERIC);
CREATE TABLE first_stocks (id INTEGER PRIMARY KEY AUTOINCREMENT, mys TEXT, total TEXT, item_id INTEGER);

CREATE TABLE Commo (Commodity TEXT, Rate DOUBLE, OpeningQty DOUBLE);
CREATE TABLE MemoMaster (MemoNo DOUBLE, DealerCode TEXT);
CREATE TABLE MemoItem (MemoNo DOUBLE, Qty DOUBLE, Rate DOUBLE);
CREATE TABLE dealer (DealerCode TEXT);
CREATE TABLE RateDealer (DealerCode TEXT, FreightRate DOUBLE, LoadingRate DOUBLE, UnloadingRate DOUBLE);
CREATE TABLE DoMaster (dono TEXT, Godown TEXT);
CREATE TABLE DoQtyLifted (DOno TEXT, QtyLifted DOUBLE);
CREATE TABLE RateGodown (Godown TEXT, FreightRate DOUBLE, LoadingRate DOUBLE, UnloadingRate DOUBLE);
CREATE TABLE CommoStockTemp (commodity TEXT, Closing DOUBLE);

/*
 * Serves stock records to a Syncfusion grid through ASP.NET Core MVC actions backed by the
 * injected RestaurantDbContext. Index reads every stock row plus six lookup tables into ViewBag
 * before rendering the view, so the page gets all its data in one request. Insert, Update and
 * Delete each take a CRUDModel bound from the JSON request body, change the Stocks set, call
 * SaveChanges at once and answer with the record that was sent in. No state is kept between
 * requests apart from what the context holds.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.AspNetCore.Mvc;
using Syncfusion.JavaScript;
using Restaurant.Entities;
using Restaurant.DataContext;
using Restaurant.Models;

namespace Restaurant.Controllers
{
    public class StockController : Controller
    {
        /// <summary>
        /// Context supplied by dependency injection; every action reads and writes through it and
        /// commits with SaveChanges before returning.
        /// </summary>
        private readonly RestaurantDbContext _db;

        public StockController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            // Loads the whole Stocks table into memory with no filter or paging; the view's grid
            // binds to this list.
            ViewBag.stockdatasource = _db.Stocks.ToList();

            var Brands = _db.Brands.ToList();
            List<object> brands = new List<object>();

            foreach (var item in Brands)
            {
                // Id and Name both take the brand name, so a value chosen from this list is the
                // name text, not a numeric key; the same pattern repeats below for products,
                // ratios, categories, subcategories and actives.
                brands.Add(new
                {
                    Id =item.BrandName,
                    Name = item.BrandName,
                });
            }
            ViewBag.brandlistdatasource = brands;

            var Products = _db.Products.ToList();
            List<object> product = new List<object>();

            foreach (var item in Products)
            {
                product.Add(new
                {
                    Id = item.ProductName,
                    Name = item.ProductName,
                });
            }
            ViewBag.productlistdatasource = product;


            var Ratios = _db.Ratios.ToList();
            List<object> ratios = new List<object>();

            foreach (var item in Ratios)
            {
                ratios.Add(new
                {
                    Id = item.RatioName,
                    Name = item.RatioName,
                });
            }
            ViewBag.ratiolistdatasource = ratios;


            var Categories = _db.Catergories.ToList();
            List<object> categories = new List<object>();

            foreach (var item in Categories)
            {
                categories.Add(new
                {
                    Id = item.CategoryName,
                    Name = item.CategoryName,
                });
            }
            ViewBag.categorylistdatasource = categories;


            var SubCategories = _db.SubCategories.ToList();
            List<object> subCategories = new List<object>();

            foreach (var item in SubCategories)
            {
                subCategories.Add(new
                {
                    Id = item.SubCategoryName,
                    Name = item.SubCategoryName,
                });
            }
            ViewBag.subcategorylistdatasource = subCategories;


            var Actives = _db.Actives.ToList();
            List<object> actives = new List<object>();

            foreach (var item in Actives)
            {
                actives.Add(new
                {
                    Id = item.ActiveName,
                    Name = item.ActiveName,
                });
            }
            ViewBag.activelistdatasource = actives;
            // The view reads these ViewBag keys by name, so renaming one here needs the same
            // change there.
            return View();
        }

        public ActionResult Insert([FromBody]CRUDModel<Stock> value)
        {
            // value.Value is the same instance handed to Add, so any key the database generates
            // during SaveChanges shows up in the JSON returned below.
            _db.Stocks.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody]CRUDModel<Stock> value)
        {
            Stock stock = value.Value;
            // Looks up the stored row by the posted StockId, then copies each listed field from
            // the posted object onto it, so any field not listed keeps its stored value.
            var result = _db.Stocks.FirstOrDefault(rt => rt.StockId == stock.StockId);

            // Assigning StockId back to itself leaves the key unchanged, since the row was found
            // by that same id.
            result.StockId = stock.StockId;
            result.RestaurantCode = stock.RestaurantCode;
            result.ProductName = stock.ProductName;
            result.Brand = stock.Brand;
            result.Category = stock.Category;
            result.SubCategory = stock.SubCategory;
            result.Active = stock.Active;
            result.PerchaseBulkUnit = stock.PerchaseBulkUnit;
            result.RecipeSellUnit = stock.RecipeSellUnit;
            result.Ratio = stock.Ratio;
            result.PurchasePrBulk = stock.PurchasePrBulk;
            result.BarcodeBulk = stock.BarcodeBulk;
            result.PurchasePrLastTransactionBulk = stock.PurchasePrLastTransactionBulk;
            result.PurchasePrSingle = stock.PurchasePrSingle;
            result.BarcodeSingle = stock.BarcodeSingle;
            result.PercentageMarkUp = stock.PercentageMarkUp;
            result.Profit = stock.Profit;
            result.SellPrice = stock.SellPrice;
            result.CostOfSales = stock.CostOfSales;
            result.Pos = stock.Pos;
            result.GlAccount = stock.GlAccount;
            result.PreferedSupplier = stock.PreferedSupplier;
            result.MinStockQty = stock.MinStockQty;
            result.StockCostValue = stock.StockCostValue;
            result.StockTakeName = stock.StockTakeName;
            result.ShelfOrder = stock.ShelfOrder;
            result.StockLocation = stock.StockLocation;
            result.StockBin = stock.StockBin;
            result.LastPurchaseVarianceAmount = stock.LastPurchaseVarianceAmount;
            result.LastPurchaseVariancePercentage = stock.LastPurchaseVariancePercentage;
            // Update marks the whole entity as modified, so SaveChanges writes every column rather
            // than only those whose values changed.
            _db.Stocks.Update(result);
            _db.SaveChanges();

            // Returns the posted object rather than the row as reloaded from the database.
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody]CRUDModel<Stock> value)
        {
            // The key arrives as an untyped value; it is turned into text and parsed as Int32, so
            // a non-numeric key throws a FormatException before anything is removed.
            _db.Stocks.Remove(_db.Stocks.FirstOrDefault(st => st.StockId == Int32.Parse(value.Key.ToString())));
            _db.SaveChanges();

            return Json(value.Value);
        }
    }
}

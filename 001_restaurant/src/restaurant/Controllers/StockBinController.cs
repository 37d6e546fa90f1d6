/*
 * Handles stock bin records: Index loads all bins into ViewBag under the key stocvkbindatasource,
 * so the view must read that exact name. Insert, Update and Delete each take a CRUDModel body,
 * apply one change to the StockBins set and save it immediately, replying with the posted record
 * as JSON.
 */
using Microsoft.AspNetCore.Mvc;
using Restaurant.DataContext;
using Restaurant.Entities;
using Syncfusion.JavaScript;
using Syncfusion.JavaScript.DataSources;
using System.Collections.Generic;
using System.Linq;

namespace Restaurant.Controllers
{
    public class StockBinController : Controller
    {
        private readonly RestaurantDbContext _db;


        public StockBinController(RestaurantDbContext db) 
        {

            _db = db;

        }

        public ActionResult Index()
        {

            ViewBag.stocvkbindatasource = _db.StockBins.ToList();

            return View();
        }

        public ActionResult Insert([FromBody] CRUDModel<StockBin> value)
        {

            _db.StockBins.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody] CRUDModel<StockBin> value)
        {

            StockBin stockbin = value.Value;
            // The stored bin is fetched by the posted StockBinId and its name and description are
            // overwritten; the response echoes the posted object, not the saved row.
            StockBin st = _db.StockBins.Where(rt => rt.StockBinId == stockbin.StockBinId).FirstOrDefault();


            st.StockBinId = stockbin.StockBinId;
            st.StockBinName = stockbin.StockBinName;
            st.StockBinDescription = stockbin.StockBinDescription;
            _db.StockBins.Update(st);


            _db.SaveChanges();
            
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<StockBin> value)
        {
            _db.StockBins.Remove(_db.StockBins.Where(st => st.StockBinId == int.Parse(value.Key.ToString())).FirstOrDefault());
            _db.SaveChanges();
            return Json(value.Value);
        }



    }
}

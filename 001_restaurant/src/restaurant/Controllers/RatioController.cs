/*
 * Maintains Ratio rows, each with a name and a Value, using one injected database context and one
 * SaveChanges per action. Index hands the full list to the view, and the JSON actions insert,
 * update or delete a single row, then echo the posted record.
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
    public class RatioController : Controller
    {
        private readonly RestaurantDbContext _db;


        public RatioController(RestaurantDbContext db) 
        {

            _db = db;

        }

        public ActionResult Index()
        {

            ViewBag.ratiodatasource = _db.Ratios.ToList();

            return View();
        }

        public ActionResult Insert([FromBody] CRUDModel<Ratio> value)
        {

            _db.Ratios.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody] CRUDModel<Ratio> value)
        {

            Ratio Ratio = value.Value;
            Ratio st = _db.Ratios.Where(rt => rt.RatioId == Ratio.RatioId).FirstOrDefault();


            // Copying RatioId back changes nothing, since the row was found by that same id; the
            // name and Value are the fields actually edited.
            st.RatioId = Ratio.RatioId;
            st.RatioName = Ratio.RatioName;
            st.Value = Ratio.Value;
            _db.Ratios.Update(st);


            _db.SaveChanges();
            
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Ratio> value)
        {
            // Only Key picks the row to delete; whatever Value the body carries plays no part in
            // choosing it, and SaveChanges commits the removal.
            _db.Ratios.Remove(_db.Ratios.Where(st => st.RatioId == int.Parse(value.Key.ToString())).FirstOrDefault());
            _db.SaveChanges();
            return Json(value.Value);
        }



    }
}
